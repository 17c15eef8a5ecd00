' The editor view that tools and planes use to request redraws of a level, a plane or a single
' tile, to refresh the level list, info text and help text, and to move the view. It also exposes
' the scroll offsets for each level and each tileset, the configuration, number formatting, and
' lookup of named render planes.
Imports System.Drawing

Public Interface IViewState
    'Rendering and messy util functions
    Function GetTileImage(ByVal Plane As Byte, ByVal Tile As UShort) As Bitmap
    Sub RerenderSelTiles()
    Sub MarkLevelDirty(ByVal ID As Byte)
    Sub MarkPlaneDirty(ByVal ID As Byte, ByVal Plane As Byte)
    ''' <summary>
    ''' Passing both the new and the old tile lets a plane redraw one cell incrementally, matching
    ''' ILevelRenderPlane.UpdateTile.
    ''' </summary>
    Sub MarkTileDirty(ByVal LevelID As Byte, ByVal Plane As Byte, ByVal X As UShort, ByVal Y As UShort, ByVal NewTile As UShort, ByVal OldTile As UShort)
    Sub RerenderViewer()
    Sub RefreshLevelList()
    Sub SetInfoText(ByVal Text As String, Optional ByVal TileTool As Boolean = False)
    Sub MoveToExtantLevel()

    'Getters
    ReadOnly Property ShowingTileset() As Tileset?
    ReadOnly Property ShowingLevel() As Boolean
    Default Property LevelViewOffset(ByVal ID As Byte) As Point
    Property TileViewOffset(ByVal TileSet As Byte) As Short
    ReadOnly Property VariableTilesetWidth() As Boolean
    ReadOnly Property Config() As BriberiaConfig

    Function GetPlane(ByVal PlaneName As String, ByVal LevelID As Byte) As ILevelRenderPlane
    Function GetTilePlane(ByVal PlaneName As String, ByVal Tileset As Tileset) As ITilesetRenderPlane

    Sub ShowTip(ByVal Tip As String)

    Sub SetContextHelpText(ByVal Text As String, Optional ByVal FromTileTool As Boolean = False)
    Sub RefreshMouse()
    Sub SetMouseLocHighlight(ByVal Enable As Boolean, ByVal TileTool As Boolean)
    Function GetNumberDisplay(ByVal Number As Integer, ByVal HexDigits As Integer, ByVal NumberType As AbiatharNumberType) As String
    Sub ZipToPoint(ByVal X As Integer, ByVal Y As Integer, ByVal StoreAsLast As Boolean)
End Interface
