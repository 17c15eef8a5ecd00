''' <summary>
''' Read-only limits on a level's width, height, name length and total area. The Byte constructor
''' derives the area cap as the product of the two maximum dimensions. It widens to UInteger first,
''' so 255 by 255 gives 65025 without Byte overflow. The UShort constructor instead takes an
''' explicit area, which can be tighter than width times height. Values are stored exactly as
''' passed, with no range checks between the minimums and maximums.
''' </summary>
Public Class LevelSizeRestrictions

    Private _MinimumWidth, _MaximumWidth, _MinimumHeight, _MaximumHeight, _MaximumNameLength As UShort
    Private _MaximumArea As UInteger

    Public Sub New(ByVal MinimumWidth As Byte, ByVal MaximumWidth As Byte, ByVal MinimumHeight As Byte, ByVal MaximumHeight As Byte, ByVal MaximumNameLength As Byte)
        Me.New(MinimumWidth, MaximumWidth, MinimumHeight, MaximumHeight, MaximumNameLength, CUInt(MaximumWidth) * MaximumHeight)
    End Sub

    Public Sub New(ByVal MinimumWidth As UShort, ByVal MaximumWidth As UShort, ByVal MinimumHeight As UShort, ByVal MaximumHeight As UShort, ByVal MaximumNameLength As UShort, ByVal MaximumArea As UInteger)
        _MinimumWidth = MinimumWidth
        _MaximumWidth = MaximumWidth
        _MinimumHeight = MinimumHeight
        _MaximumHeight = MaximumHeight
        _MaximumNameLength = MaximumNameLength
        _MaximumArea = MaximumArea
    End Sub

    Public ReadOnly Property MinimumWidth() As UShort
        Get
            Return _MinimumWidth
        End Get
    End Property

    Public ReadOnly Property MaximumWidth() As UShort
        Get
            Return _MaximumWidth
        End Get
    End Property

    Public ReadOnly Property MinimumHeight() As UShort
        Get
            Return _MinimumHeight
        End Get
    End Property

    Public ReadOnly Property MaximumHeight() As UShort
        Get
            Return _MaximumHeight
        End Get
    End Property

    Public ReadOnly Property MaximumNameLength() As UShort
        Get
            Return _MaximumNameLength
        End Get
    End Property

    Public ReadOnly Property MaximumArea() As UInteger
        Get
            Return _MaximumArea
        End Get
    End Property

End Class
