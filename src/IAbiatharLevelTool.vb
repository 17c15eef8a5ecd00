''' <summary>
''' A tool that works on the level view. It is started with a level and told when the level switches
''' or the tool is canceled, voluntarily or not. Its paired Handles properties go with click and
''' mouse-move callbacks that receive tile coordinates and the state to respond through.
''' </summary>
Public Interface IAbiatharLevelTool
    Inherits IAbiatharTool

    Sub StartUse(ByVal Level As IAbiatharLevelWrapper, ByVal Response As IAbiatharState)
    Sub SwitchLevel(ByVal NewLevel As IAbiatharLevelWrapper, ByVal Response As IAbiatharState)
    Sub Canceled(ByVal Voluntary As Boolean, ByVal Response As IAbiatharState)

    'Left-click
    ReadOnly Property HandlesInLevelClick() As Boolean
    Sub InLevelClick(ByVal X As UShort, ByVal Y As UShort, ByVal RightClick As Boolean, ByVal Response As IAbiatharState)

    'Drag
    ReadOnly Property HandlesInLevelMouseMove() As Boolean
    Sub InLevelMouseMove(ByVal X As UShort, ByVal Y As UShort, ByVal HoldingLeft As Boolean, ByVal HoldingRight As Boolean, ByVal Response As IAbiatharState)
End Interface
