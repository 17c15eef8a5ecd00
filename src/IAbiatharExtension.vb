''' <summary>
''' The contract for a plug-in extension, which exposes only its metadata.
''' </summary>
Public Interface IAbiatharExtension
    ReadOnly Property Metadata() As AbiatharExtensionMetadata
End Interface
