''' <summary>
''' Stored as a Byte: Background 0, Foreground 1, Infoplane 2 and CombineFI 3.
''' </summary>
Public Enum Tileset As Byte
    Background
    Foreground
    Infoplane
    CombineFI
End Enum

''' <summary>
''' Exposes the minimum required set of functions used to generate new levels on-the-fly given only
''' the map's dimensions.
''' </summary>
Public Interface ILevelGenerator
    ''' <summary>
    ''' Creates a new level conforming to the default properties and with the given width and height.
    ''' </summary>
    ''' <param name="Width">The new level's width.</param>
    ''' <param name="Height">The new level's height.</param>
    ''' <param name="Name">The new level's name.</param>
    ''' <returns>The newly created level.</returns>
    Function NewLevel(ByVal Width As UShort, ByVal Height As UShort, Optional ByVal Name As String = "") As IAbiatharLevelWrapper

    ''' <summary>
    ''' Creates a new level with all of its properties set to the defaults except those specified in the
    ''' given property source, and with the same dimensions.
    ''' </summary>
    ''' <param name="PropertySource">The level to take properties from.</param>
    ''' <returns>The newly created level.</returns>
    Function NewFromProps(ByVal PropertySource As IAbiatharLevelWrapper) As IAbiatharLevelWrapper

    ''' <summary>
    ''' Unlike NewFromProps, the new level's size comes from Width and Height instead of from the
    ''' source level.
    ''' </summary>
    Function NewFromMetadata(ByVal Width As UShort, ByVal Height As UShort, ByVal MetadataSource As IAbiatharLevelWrapper) As IAbiatharLevelWrapper
End Interface

''' <summary>
''' Acts as a wrapper over a single plane of level data.
''' </summary>
Public Interface ILevelRenderPlane
    Inherits IRenderPlane

    ''' <summary>
    ''' The plane index, in the same Byte form used by the Plane argument of
    ''' IAbiatharLevelWrapper.Data.
    ''' </summary>
    ReadOnly Property LevelPlane() As Byte
    ''' <summary>
    ''' Specifies which level is currently being displayed by a given plane to which it has been
    ''' attached.
    ''' </summary>
    ''' <param name="Level">The level being displayed.</param>
    Sub SetRenderLevel(ByVal Level As IAbiatharLevelWrapper)
    ''' <summary>
    ''' Requests an update to a specific tile on the render plane.
    ''' </summary>
    ''' <param name="X">The x-coordinate of the tile.</param>
    ''' <param name="Y">The y-coordinate of the tile.</param>
    ''' <param name="NewTile">The tile's expected new value.</param>
    ''' <param name="OldTile">The tile's expected old value.</param>
    ''' <returns>True if the tile was actually successfully queued for update, or False if the request
    ''' was rejected for some reason (for example, because the level has too many changed tiles already
    ''' or is scheduled for a full re-render soon).</returns>
    Function UpdateTile(ByVal X As UShort, ByVal Y As UShort, ByVal NewTile As UShort, ByVal OldTile As UShort) As Boolean
End Interface

''' <summary>
''' Acts as a wrapper over a tile palette window.
''' </summary>
Public Interface ITilesetRenderPlane
    Inherits IRenderPlane

    ''' <summary>
    ''' Identifies which palette this plane shows, using the Tileset values above.
    ''' </summary>
    ReadOnly Property TilePlane() As Tileset
    Sub SetRenderPalette(ByVal Palette As IAbiatharTilesetViewWrapper)
    ''' <summary>
    ''' Plane is a Byte plane index, as in IAbiatharState.NotifySelTileChange, not a Tileset value.
    ''' </summary>
    Sub UpdateSelectedTile(ByVal Plane As Byte, ByVal NewSel As UShort)
    Sub TileViewSettingsChanged()
End Interface
