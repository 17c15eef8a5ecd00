''' <summary>
''' Unpacks the fields of a 64-bit foreground tile property. The layout is top in bits 0-7, bottom
''' in bits 8-15, special effect in bits 16-22, the foreground flag in bit 23, left in bits 24-31,
''' right in bits 32-39, animation time in bits 40-47, and a signed animation offset in bits 48-55.
''' Each field is read by shifting and taking a remainder, so SpecialEffect uses Mod 128 to leave
''' out the flag bit. The obsolete solid checks treat only a value of exactly 1 as solid.
''' </summary>
Public Class TileinfoHelper

    Public Shared Function RightProperty(ByVal Raw As ULong) As Byte
        Return (Raw >> 32) Mod 256
    End Function

    <Obsolete()> Public Shared Function SolidRight(ByVal Raw As ULong) As Boolean
        Return RightProperty(Raw) = 1
    End Function

    Public Shared Function LeftProperty(ByVal Raw As ULong) As Byte
        Return (Raw >> 24) Mod 256
    End Function

    <Obsolete()> Public Shared Function SolidLeft(ByVal Raw As ULong) As Boolean
        Return LeftProperty(Raw) = 1
    End Function

    Public Shared Function TopProperty(ByVal Raw As ULong) As Byte
        Return Raw Mod 256
    End Function

    Public Shared Function BottomProperty(ByVal Raw As ULong) As Byte
        Return (Raw >> 8) Mod 256
    End Function

    Public Shared Function SpecialEffect(ByVal Raw As ULong) As Byte
        Return (Raw >> 16) Mod 128
    End Function

    Public Shared Function IsForeground(ByVal Raw As ULong) As Boolean
        Return (Raw >> 23) Mod 2 = 1
    End Function

    Public Shared Function AnimOffset(ByVal Raw As ULong) As SByte
        Return BaseOps.ByteToSByte((Raw >> 48) Mod 256)
    End Function

    Public Shared Function AnimTime(ByVal Raw As ULong) As Byte
        Return (Raw >> 40) Mod 256
    End Function

    Private Sub New()
    End Sub

End Class
