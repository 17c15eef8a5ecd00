''' <summary>
''' A Byte-backed list of standard episodes, with a separate Other value.
''' </summary>
Public Enum AbiatharStandardEpisode As Byte
    Dreams
    K4
    K5
    K6
    Other
End Enum
