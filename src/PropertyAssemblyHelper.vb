''' <summary>
''' Packs tile property fields into the raw values that TileinfoHelper and BackgroundAnimHelper
''' unpack. A background value puts the animation offset, as a two's-complement byte, above the time
''' byte; for example, offset -1 and time 10 give 255*256+10 = 65290. A foreground value stacks
''' bytes from high to low as offset, time, right, left, special effect, bottom and top. The
''' foreground flag adds 128 to the effect byte, which is bit 23. The obsolete overload maps its
''' Boolean solid flags to 1 or 0.
''' </summary>
Public Class PropertyAssemblyHelper

    Public Shared Function AssembleBackgroundProperty(ByVal AnimOffset As SByte, ByVal AnimTime As Byte) As UShort
        Return SByteToByte(AnimOffset) * 256 + AnimTime
    End Function

    Public Shared Function AssembleForegroundProperty(ByVal RightProperty As Byte, ByVal LeftProperty As Byte, ByVal TopProperty As Byte, ByVal BottomProperty As Byte, ByVal SpecialEffect As Byte, ByVal IsForeground As Boolean, ByVal AnimOffset As SByte, ByVal AnimTime As Byte) As ULong
        Dim Result As ULong
        Result = SByteToByte(AnimOffset)
        Result = CULng(Result * 256) + AnimTime
        Result = CULng(Result * 256) + RightProperty
        Result = CULng(Result * 256) + LeftProperty
        Result = CULng(Result * 256) + SpecialEffect
        If IsForeground Then Result = CULng(Result + 128)
        Result = CULng(Result * 256) + BottomProperty
        Result = CULng(Result * 256) + TopProperty
        Return Result
    End Function

    <Obsolete()> Public Shared Function AssembleForegroundProperty(ByVal SolidRight As Boolean, ByVal SolidLeft As Boolean, ByVal TopProperty As Byte, ByVal BottomProperty As Byte, ByVal SpecialEffect As Byte, ByVal IsForeground As Boolean, ByVal AnimOffset As SByte, ByVal AnimTime As Byte) As ULong
        Return AssembleForegroundProperty(If(SolidRight, CByte(1), CByte(0)), If(SolidLeft, CByte(1), CByte(0)), TopProperty, BottomProperty, SpecialEffect, IsForeground, AnimOffset, AnimTime)
    End Function

    Private Sub New()
    End Sub
End Class
