''' <summary>
''' Describes an extension; IAbiatharState.GetExtension finds one by its Name.
''' </summary>
Public Class AbiatharExtensionMetadata
    Public Name As String
End Class
