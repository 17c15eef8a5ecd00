''' <summary>
''' The caption for one wizard resource, and whether that resource is a plain file.
''' </summary>
Public Class LevelResourceDescription
    Public IsPlainFile As Boolean
    Public Caption As String
End Class
