''' <summary>
''' Loads the list of extensions and receives a report when one of them fails.
''' </summary>
Public Interface IAbiatharExtensionServer
    Function LoadExtensions() As List(Of IAbiatharExtension)

    Sub ExtensionLoadFail(ByVal Extension As IAbiatharExtension, ByVal Problem As Exception)
End Interface
