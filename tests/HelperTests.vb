''' <summary>
''' Checks the helpers by round trips: values packed into tile properties must come back from the
''' matching readers, and config paths written into an XML document must read back and serialize as
''' nested elements. Further cases pin the level area for the largest byte sizes, a render plane's
''' image lifecycle, and the flag that Undo and Redo pass to Perform.
''' </summary>
Public Class TilePropertyTests

    <Fact> Public Sub ForegroundPropertyReadsBackFieldByField()
        Dim Raw = PropertyAssemblyHelper.AssembleForegroundProperty(CByte(3), CByte(4), CByte(5), CByte(6), CByte(7), True, CSByte(-2), CByte(9))
        Assert.Equal(CByte(3), TileinfoHelper.RightProperty(Raw))
        Assert.Equal(CByte(4), TileinfoHelper.LeftProperty(Raw))
        Assert.Equal(CByte(5), TileinfoHelper.TopProperty(Raw))
        Assert.Equal(CByte(6), TileinfoHelper.BottomProperty(Raw))
        Assert.Equal(CByte(7), TileinfoHelper.SpecialEffect(Raw))
        Assert.True(TileinfoHelper.IsForeground(Raw))
        Assert.Equal(CSByte(-2), TileinfoHelper.AnimOffset(Raw))
        Assert.Equal(CByte(9), TileinfoHelper.AnimTime(Raw))
    End Sub

    <Fact> Public Sub ObsoleteBooleanOverloadReadsBackAsSolidSides()
        ' This overload takes the right and left sides as booleans, and they read back through
        ' SolidRight and SolidLeft instead of the byte readers.
        Dim Raw = PropertyAssemblyHelper.AssembleForegroundProperty(True, False, CByte(0), CByte(0), CByte(0), False, CSByte(0), CByte(0))
        Assert.True(TileinfoHelper.SolidRight(Raw))
        Assert.False(TileinfoHelper.SolidLeft(Raw))
        Assert.False(TileinfoHelper.IsForeground(Raw))
    End Sub

    <Fact> Public Sub BackgroundPropertyReadsBack()
        Dim Raw = PropertyAssemblyHelper.AssembleBackgroundProperty(-1, 10)
        ' 65290 is 255 × 256 + 10, which is the byte form of offset -1 in the high byte and the
        ' time 10 in the low byte.
        Assert.Equal(CUShort(65290), Raw)
        Assert.Equal(CSByte(-1), BackgroundAnimHelper.AnimOffset(Raw))
        Assert.Equal(CByte(10), BackgroundAnimHelper.AnimTime(Raw))
    End Sub

End Class

Public Class ConfigHelperTests

    ''' <summary>
    ''' Each test builds its own document, so elements created by one cannot satisfy another's
    ''' lookups.
    ''' </summary>
    Private Shared Function NewDoc() As XmlDocument
        Dim Doc As New XmlDocument
        Doc.LoadXml("<Settings/>")
        Return Doc
    End Function

    <Fact> Public Sub CreatesReadsAndSetsNestedElements()
        Dim Doc = NewDoc()
        ConfigHelper.CreateElement(Doc, "View/Grid", "True")
        Assert.Equal("True", ConfigHelper.Element(Doc, "View/Grid"))
        ConfigHelper.Element(Doc, "View/Grid") = "False"
        ' CreateElement leaves an existing element alone, so the value set to False survives, and
        ' the serialized form shows that View was created only once.
        ConfigHelper.CreateElement(Doc, "View/Grid", "True")
        Assert.Equal("False", ConfigHelper.Element(Doc, "View/Grid"))
        Assert.Equal("<Settings><View><Grid>False</Grid></View></Settings>", Doc.OuterXml)
    End Sub

    <Fact> Public Sub GetOrCreateElementStoresTheDefaultOnce()
        Dim Doc = NewDoc()
        Assert.Equal("8", ConfigHelper.GetOrCreateElement(Doc, "View/Zoom", "8"))
        Assert.Equal("8", ConfigHelper.GetOrCreateElement(Doc, "View/Zoom", "16"))
    End Sub

    <Fact> Public Sub MissingPathIsAbsentAndThrows()
        Dim Doc = NewDoc()
        Assert.False(ConfigHelper.HasElement(Doc, "View/Grid"))
        ' HasElement answers False for the same missing path that makes Element throw.
        Assert.ThrowsAny(Of Exception)(Function() ConfigHelper.Element(Doc, "View/Grid"))
    End Sub

End Class

Public Class LevelSizeRestrictionsTests

    <Fact> Public Sub ByteConstructorAreaDoesNotOverflow()
        ' 255 × 255 = 65025 is far past a Byte's 255, so the area has to come out in a wider type
        ' to match.
        Dim Limits As New LevelSizeRestrictions(CByte(1), CByte(255), CByte(1), CByte(255), CByte(16))
        Assert.Equal(65025UI, Limits.MaximumArea)
    End Sub

End Class

Public Class RenderPlaneTests

    Private Class FilledPlane
        Inherits AbiatharStandardRenderPlane

        Public Sub New(ByVal HSize As Integer, ByVal VSize As Integer)
            MyBase.New("Filled", HSize, VSize)
        End Sub

        Public Overrides Sub Render()
            Using G = Graphics.FromImage(Me.StaticImage)
                G.Clear(Color.Red)
            End Using
        End Sub
    End Class

    <Fact> Public Sub RenderDrawsIntoImage()
        Using Plane As New FilledPlane(4, 3)
            Plane.Render()
            ' ARGB values are compared because Color equality also weighs whether a color is
            ' named; (2, 1) lies inside the 4 by 3 image.
            Assert.Equal(Color.Red.ToArgb(), Plane.Image.GetPixel(2, 1).ToArgb())
        End Using
    End Sub

    <Fact> Public Sub ZeroSizeGivesNoImage()
        Using Plane As New FilledPlane(0, 3)
            ' A zero width yields no bitmap at all, so Image is Nothing rather than an empty
            ' image.
            Assert.Null(Plane.Image)
        End Using
    End Sub

    <Fact> Public Sub DisposeDisposesTheBitmap()
        Dim Plane As New FilledPlane(4, 3)
        ' Keeping a reference lets the test probe the bitmap after Dispose; reading Width then
        ' throws, though the test does not pin the exception type.
        Dim Image = Plane.Image
        Plane.Dispose()
        Assert.ThrowsAny(Of Exception)(Function() Image.Width)
    End Sub

End Class

Public Class UndoTests

    Private Class RecordingAction
        Inherits SimpleUndoableAction

        ''' <summary>
        ''' Nullable, so a Perform that never ran stays Nothing and is told apart from one that ran
        ''' with False.
        ''' </summary>
        Public LastIsRedo As Boolean?

        Public Overrides Sub Perform(ByVal State As IAbiatharState, ByVal IsRedo As Boolean)
            Me.LastIsRedo = IsRedo
        End Sub

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Record"
            End Get
        End Property
    End Class

    <Fact> Public Sub UndoAndRedoReachPerform()
        Dim Act As New RecordingAction
        Act.Undo(Nothing)
        Assert.Equal(False, Act.LastIsRedo)
        Act.Redo(Nothing)
        Assert.Equal(True, Act.LastIsRedo)
    End Sub

End Class
