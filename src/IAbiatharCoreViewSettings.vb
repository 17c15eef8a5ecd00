''' <summary>
''' Four read-only Boolean flags that implementing classes supply and callers only read.
''' </summary>
Public Interface IAbiatharCoreViewSettings
    ReadOnly Property Links As Boolean
    ReadOnly Property CurTile As Boolean
    ReadOnly Property TileProps As Boolean
    ReadOnly Property Grid As Boolean
End Interface
