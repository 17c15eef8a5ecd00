' A disposable drawing layer that supplies a bitmap or, when ephemeral, draws directly onto a
' Graphics at a given tile scale and offset. It receives the editor state and renders on request.
Imports System.Drawing
Public Interface IRenderPlane
    Inherits IDisposable

    ReadOnly Property RenderNow() As Boolean
    ReadOnly Property Image() As Bitmap
    ReadOnly Property ConsiderOffset() As Boolean
    ReadOnly Property PlaneName() As String
    ReadOnly Property NeedsUpdate() As Boolean

    Sub SetStateAccessor(ByVal State As IAbiatharState)
    Sub Render()
    Sub MarkDirty()

    ReadOnly Property IsEphemeral() As Boolean
    Sub RenderEphemeral(ByVal Graphics As Graphics, ByVal PixelsPerTile As Integer, ByVal XOffset As Integer, ByVal YOffset As Integer)
End Interface
