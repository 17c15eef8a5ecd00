''' <summary>
''' A level map whose tiles are 16-bit values addressed by X, Y and plane. It also carries a name, a
''' signature, a fixed size, cloning, and extra data stored by item name.
''' </summary>
Public Interface IAbiatharLevelWrapper
    'Level data access
    Default Property Data(ByVal X As UShort, ByVal Y As UShort, ByVal Plane As Byte) As UShort

    'Properties
    Property Name() As String
    Property Signature() As String
    ReadOnly Property Width() As UShort
    ReadOnly Property Height() As UShort

    'Cloning
    Function Clone() As IAbiatharLevelWrapper

    'Extra data
    Property ExtraData(ByVal Item As String) As Object
    ReadOnly Property Temporary() As Boolean
End Interface
