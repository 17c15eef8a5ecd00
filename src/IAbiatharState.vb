' The central editor state, handed to tools, render planes and undo actions as their response
' channel. It exposes the project, the current level, the palettes, the view, tile properties, the
' selected tiles and the active tools. It also offers the operations they call back into: marking
' changes, pushing undo steps, replacing levels, switching or canceling tools, and running long
' operations with info text shown.
Imports FMod

Public Interface IAbiatharState
    ReadOnly Property HasProject() As Boolean
    ReadOnly Property HasCurLevel() As Boolean
    ReadOnly Property LevelGen() As ILevelGenerator
    ReadOnly Property Levels() As IAbiatharLevelSetWrapper
    ''' <summary>
    ''' A default indexer that maps a Tileset ID to that palette's view.
    ''' </summary>
    Default ReadOnly Property TilePalette(ByVal ID As Abiathar.Interop.Tileset) As IAbiatharTilesetViewWrapper
    ReadOnly Property CurTileset() As IAbiatharTilesetViewWrapper
    ReadOnly Property ViewState() As IViewState
    ReadOnly Property TileinfoAccessor() As ITileinfoRegistry
    ReadOnly Property FastMode() As Boolean
    ReadOnly Property CurLevelID() As Byte
    ReadOnly Property CurLevel() As IAbiatharLevelWrapper
    ReadOnly Property SelTiles() As UShort()
    ReadOnly Property PlaneStates() As Byte()
    ReadOnly Property CurTool() As IAbiatharLevelTool
    ReadOnly Property CurTileTool() As IAbiatharTilesetTool
    ReadOnly Property FileConfig() As Dictionary(Of String, BriberiaConfig)

    Sub MarkChangesMade()
    Sub PushUndoStack(ByVal Act As IUndoableAction)
    Sub ClearUndoStack()
    Sub DestroyLevelViewState(ByVal ID As Byte)
    Sub InitializeLevelViewState(ByVal ID As Byte)
    Sub ReplaceLevel(ByVal ID As Byte, ByVal NewLevel As IAbiatharLevelWrapper)
    ''' <summary>
    ''' TileTool selects the tileset-tool slot (CurTileTool) rather than the level-tool slot
    ''' (CurTool).
    ''' </summary>
    Sub CancelTool(ByVal TileTool As Boolean, ByVal HardAbort As Boolean)
    Sub SetTool(ByVal TileTool As Boolean, ByVal ToolObj As IAbiatharTool)
    Sub NotifySelTileChange(ByVal Plane As Byte)
    Sub NotifyTileinfoChange(ByVal Plane As Byte)
    Sub SetDragTranslationMode(ByVal Mode As ClickDragTranslationMode, ByVal TileTool As Boolean)
    Sub DoVisibleLongOperation(ByVal Operation As Action, ByVal InfoText As String)


    ReadOnly Property UiProcessingState() As IUiProcessingState
    ReadOnly Property SizeRestrictions() As LevelSizeRestrictions
    ReadOnly Property ExtraDataFields() As String()
    ReadOnly Property LevelGenre() As String

    ''' <summary>
    ''' A two-dimensional grid whose cells each hold an array of tile values.
    ''' </summary>
    Property Clipboard() As UShort()(,)

    Function IsLevelCurrent(ByVal Level As IAbiatharLevelWrapper) As Boolean

    Function GetExtension(ByVal Name As String) As IAbiatharExtension
End Interface
