''' <summary>
''' The common tool contract: a name, an icon, a shortcut, optional key handling that returns a
''' Boolean result, and whether the tool may serve as the default.
''' </summary>
Public Interface IAbiatharTool
    ReadOnly Property Name() As String
    ReadOnly Property Icon() As Image
    ReadOnly Property ShortcutKey() As ToolShortcutKeys
    ReadOnly Property ShortcutText() As String
    ReadOnly Property HandlesKeyPress() As Boolean

    Function KeyPress(ByVal Key As Integer, ByVal Control As Boolean, ByVal Alt As Boolean, ByVal Shift As Boolean, ByVal Response As IAbiatharState) As Boolean

    ReadOnly Property CanBeDefault() As Boolean
End Interface
