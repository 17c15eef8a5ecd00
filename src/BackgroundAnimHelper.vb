''' <summary>
''' Splits a 16-bit background tile property into a signed high-byte animation offset and a low-byte
''' time.
''' </summary>
Public Class BackgroundAnimHelper

    Public Shared SwapFields As Boolean = False

    Public Shared Function AnimOffset(ByVal Raw As UShort) As SByte
        Return ByteToSByte(Raw \ 256)
    End Function

    Public Shared Function AnimTime(ByVal Raw As UShort) As Byte
        Return Raw Mod 256
    End Function

    Private Sub New()
    End Sub

End Class
