''' <summary>
''' Reports whether the click was translated, and whether drag translation is active for each kind
''' of tool.
''' </summary>
Public Interface IUiProcessingState
    ReadOnly Property TranslatedClick() As Boolean
    Default ReadOnly Property DragTranslationActive(ByVal TileTool As Boolean) As Boolean
End Interface
