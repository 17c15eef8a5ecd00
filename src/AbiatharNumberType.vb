''' <summary>
''' Kinds of number that GetNumberDisplay can format for display.
''' </summary>
Public Enum AbiatharNumberType
    SelectedTile
    Coordinate
    MouseoverTile
End Enum
