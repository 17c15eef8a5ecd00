''' <summary>
''' Chooses whether mouse drags are turned into clicks, and at which points.
''' </summary>
Public Enum ClickDragTranslationMode
    NoTranslation
    ClickOnEveryStep
    ClickOnDragEndpoints
End Enum
