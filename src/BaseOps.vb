''' <summary>
''' Reinterprets values as two's complement between Byte and SByte; for example, 200 becomes -56 and
''' -56 becomes 200.
''' </summary>
Module BaseOps
    Public Function ByteToSByte(ByVal Value As Byte) As SByte
        Return If(Value < 128, CSByte(Value), CSByte(CInt(Value) - 256))
    End Function

    Public Function SByteToByte(ByVal Value As SByte) As Byte
        Return If(Value >= 0, CByte(Value), CByte(CInt(Value) + 256))
    End Function
End Module
