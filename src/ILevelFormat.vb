''' <summary>
''' Describes a level file format: its identity, size limits, genre, and the resources its creation
''' wizard asks for. Resource strings may be collected through a custom dialog. CanContinue judges a
''' resource array, and the same kind of array is passed to LoadLevels and SaveLevels. Level sets
''' and single levels are built as FMod types, and per-level extra data is read and written by item
''' name.
''' </summary>
Public Interface ILevelFormat
    'Identification
    ReadOnly Property [ID]() As String
    ReadOnly Property DisplayName() As String
    ReadOnly Property SizeRestrictions() As LevelSizeRestrictions

    'Level resources
    ReadOnly Property WizardResources() As LevelResourceDescription()
    ReadOnly Property SupportedExtraData() As String()
    ReadOnly Property LevelGenre() As String

    'Resource selectors
    Function DisplayCustomLevelResourcesDialog(ByVal CurrentValues() As String) As String()
    Function CanContinue(ByVal Resources() As String) As Boolean

    'Level set creation
    Sub SaveLevels(ByVal Levels As FMod.INextGenLevelSet, ByVal Resources() As String)
    Function CreateLevels() As FMod.INextGenLevelSet
    Function CreateLevel(ByVal Width As Integer, ByVal Height As Integer) As FMod.GalaxyLevel
    Function LoadLevels(ByVal Resources() As String) As FMod.INextGenLevelSet

    'Level extra data
    Function GetLevelExtraData(ByVal Level As FMod.GalaxyLevel, ByVal Item As String) As Object
    Sub SetLevelExtraData(ByVal Level As FMod.GalaxyLevel, ByVal Item As String, ByVal Data As Object)
End Interface
