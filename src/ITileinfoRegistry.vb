''' <summary>
''' A per-tile property store holding 64-bit foreground values, 16-bit background values, and an
''' editability flag.
''' </summary>
Public Interface ITileinfoRegistry
    Default Property ForegroundTileProp(ByVal ID As UShort) As ULong
    Property BackgroundTileProp(ByVal ID As UShort) As UShort
    ReadOnly Property EditableTileinfo() As Boolean
End Interface
