' A base render plane that holds a name and an optional fixed-size bitmap, with defaults that do
' nothing. RenderNow always returns True, NeedsUpdate returns False, Render and MarkDirty are
' empty, and the plane is never ephemeral. Subclasses override the Overridable members to do real
' drawing. The State field stays Nothing until SetStateAccessor is called. Disposal releases the
' bitmap.
Imports System.Drawing
Public Class AbiatharStandardRenderPlane
    Implements IRenderPlane

    ''' <summary>
    ''' Exposed through Image and disposed together with the plane.
    ''' </summary>
    Public StaticImage As Bitmap
    Private Name As String

    Public State As IAbiatharState

    Public Sub New(ByVal PlaneName As String, ByVal HSize As Integer, ByVal VSize As Integer)
        Me.Name = PlaneName
        ' Both sizes must be positive. Otherwise StaticImage stays Nothing, and Image then returns
        ' Nothing.
        If HSize > 0 And VSize > 0 Then _
            Me.StaticImage = New Bitmap(HSize, VSize)
    End Sub

    Public Overridable ReadOnly Property RenderNow() As Boolean Implements IRenderPlane.RenderNow
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property ConsiderOffset() As Boolean Implements IRenderPlane.ConsiderOffset
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property Image() As Bitmap Implements IRenderPlane.Image
        Get
            Return Me.StaticImage
        End Get
    End Property

    Public ReadOnly Property PlaneName() As String Implements IRenderPlane.PlaneName
        Get
            Return Me.Name
        End Get
    End Property

    Public Overridable ReadOnly Property NeedsUpdate() As Boolean Implements IRenderPlane.NeedsUpdate
        Get
            Return False
        End Get
    End Property

    Public Overridable Sub Render() Implements IRenderPlane.Render
    End Sub

    ''' <summary>
    ''' An override that skips the base call leaves the State field unset.
    ''' </summary>
    Public Overridable Sub SetStateAccessor(ByVal State As IAbiatharState) Implements IRenderPlane.SetStateAccessor
        Me.State = State
    End Sub

    ''' <summary>
    ''' An extra overridable query outside IRenderPlane, which returns False by default.
    ''' </summary>
    Public Overridable ReadOnly Property HasTileinfo(ByVal Plane As Byte) As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable Sub MarkDirty() Implements IRenderPlane.MarkDirty
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.Name = Nothing
            End If
            ' The bitmap is released on both paths. Only the clearing of Name depends on
            ' disposing.
            If Me.StaticImage IsNot Nothing Then _
                Me.StaticImage.Dispose()
        End If
        ' Set after cleanup, so a second Dispose call skips all the work.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public ReadOnly Property IsEphemeral() As Boolean Implements IRenderPlane.IsEphemeral
        Get
            Return False
        End Get
    End Property

    Public Sub RenderEphemeral(ByVal Graphics As Graphics, ByVal PixelsPerTile As Integer, ByVal XOffset As Integer, ByVal YOffset As Integer) Implements IRenderPlane.RenderEphemeral
        'Do nothing
    End Sub
End Class
