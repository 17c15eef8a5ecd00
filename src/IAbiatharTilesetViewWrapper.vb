' A palette view that lays a tileset out as a grid and translates between grid cells and tile IDs
' in both directions.
Imports System.Drawing

Public Interface IAbiatharTilesetViewWrapper
    ReadOnly Property TileCount() As UShort
    ReadOnly Property Width() As UShort
    ReadOnly Property Height() As UShort
    ''' <summary>
    ''' Nullable, so a grid cell can map to no tile.
    ''' </summary>
    Default ReadOnly Property TileIDAt(ByVal X As UShort, ByVal Y As UShort) As UShort?
    ReadOnly Property TilePos(ByVal Tile As UShort) As Point?
    ReadOnly Property TechnicalCount() As UShort
    ReadOnly Property ViewStart() As UShort
    Function Includes(ByVal Plane As Byte) As Boolean
    ReadOnly Property [ID]() As Tileset
End Interface
