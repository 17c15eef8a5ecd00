' Stand-in for the FMod level-file library, which no package registry serves. It holds only the
' types that Abiathar.Interop names; the library passes them along and calls none of their members.

Public Interface INextGenLevelSet
End Interface

Public Class GalaxyLevel
End Class

Public Class BriberiaConfig
End Class
