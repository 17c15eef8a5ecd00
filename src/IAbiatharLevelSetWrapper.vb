''' <summary>
''' A collection of levels keyed by byte ID that can be edited in place and queried by ID. It can
''' also create a new level of a given width and height.
''' </summary>
Public Interface IAbiatharLevelSetWrapper
    'Data
    ReadOnly Property Count() As Integer

    'LDS content modification
    Sub Add(ByVal ID As Byte, ByVal Level As IAbiatharLevelWrapper)
    Sub Delete(ByVal ID As Byte)
    Default Property At(ByVal ID As Byte) As IAbiatharLevelWrapper
    Sub Clear()
    Function List() As List(Of Byte)

    'Level creation
    Function Create(ByVal Width As UShort, ByVal Height As UShort) As IAbiatharLevelWrapper

    'Queries
    Function Exists(ByVal ID As Byte) As Boolean
End Interface
