''' <summary>
''' Represents the shortcut key required to select the tool it's for.
''' </summary>
Public Class ToolShortcutKeys
    ''' <summary>
    ''' The Control key must be held down.
    ''' </summary>
    Public Control As Boolean
    ''' <summary>
    ''' The Alt key must be held down.
    ''' </summary>
    Public Alt As Boolean
    ''' <summary>
    ''' The Shift key must be held down.
    ''' </summary>
    Public Shift As Boolean
    ''' <summary>
    ''' The non-modifier part of the shortcut key.
    ''' </summary>
    Public KeyCode As Integer
    ''' <summary>
    ''' Creates a new <see cref="ToolShortcutKeys" /> object with the given properties.
    ''' </summary>
    ''' <param name="PressKey">The character code returned by your tool's getter when you specified the key
    ''' user to choose your tool.</param>
    ''' <param name="ModCntl">Whether or not the user must press the Control key in addition to the non-
    ''' modifier keys.</param>
    ''' <param name="ModAlt">Whether or not the user must press the Alt key in addition to the non-modifier
    ''' keys.</param>
    ''' <param name="ModShift">Whether or not the user must press the Shift key in addition to the non-
    ''' modifier keys.</param>
    Public Sub New(ByVal PressKey As Integer, ByVal ModCntl As Boolean, ByVal ModAlt As Boolean, ByVal ModShift As Boolean)
        ' The constructor takes the key first and then Control, Alt and Shift, which differs from
        ' the field order.
        Me.Control = ModCntl
        Me.Alt = ModAlt
        ' Each flag is stored as given and no combination is rejected; all three False gives a
        ' shortcut with no modifiers.
        Me.Shift = ModShift
        ' KeyCode keeps whatever integer the tool passed in; nothing here checks it.
        Me.KeyCode = PressKey
    End Sub
End Class
