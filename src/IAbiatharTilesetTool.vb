''' <summary>
''' A tool that works on a tile palette, mirroring the level tool. It is started with a palette and
''' told about palette switches and cancellation. Its paired Handles properties go with click and
''' mouse-move callbacks that receive grid coordinates and the state to respond through.
''' </summary>
Public Interface IAbiatharTilesetTool
    Inherits IAbiatharTool

    Sub StartUse(ByVal Palette As IAbiatharTilesetViewWrapper, ByVal Response As IAbiatharState)
    Sub SwitchSet(ByVal Palette As IAbiatharTilesetViewWrapper, ByVal Response As IAbiatharState)
    Sub Canceled(ByVal Voluntary As Boolean, ByVal Response As IAbiatharState)

    'Left-click
    ReadOnly Property HandlesTileClick() As Boolean
    Sub TileClick(ByVal X As UShort, ByVal Y As UShort, ByVal RightClick As Boolean, ByVal Response As IAbiatharState)

    'Drag
    ReadOnly Property HandlesTileMouseMove() As Boolean
    Sub TileMouseMove(ByVal X As UShort, ByVal Y As UShort, ByVal HoldingLeft As Boolean, ByVal HoldingRight As Boolean, ByVal Response As IAbiatharState)
End Interface
