''' <summary>
''' Walks through the library's helpers and prints each result: packed tile properties are read
''' back, a setting is created with its default, a rendered plane is sampled at one pixel, and an
''' action is undone and then redone.
''' </summary>
Module Example

    Private Class CheckerPlane
        Inherits AbiatharStandardRenderPlane

        Public Sub New()
            MyBase.New("Checker", 16, 16)
        End Sub

        Public Overrides Sub Render()
            Using G = Graphics.FromImage(Me.StaticImage)
                G.Clear(Color.White)
                ' Blue covers pixels 0 to 7 on each axis, so the sample at (2, 2) in Main reads
                ' blue.
                G.FillRectangle(Brushes.Blue, 0, 0, 8, 8)
            End Using
        End Sub
    End Class

    Private Class RenameAction
        Inherits SimpleUndoableAction

        Public Overrides Sub Perform(ByVal State As IAbiatharState, ByVal IsRedo As Boolean)
            Console.WriteLine("Rename level: " & If(IsRedo, "redone", "undone"))
        End Sub

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Rename level"
            End Get
        End Property
    End Class

    Sub Main()
        ' The fields run right 1, left 0, top 2, bottom 0, effect 5, foreground True, anim offset
        ' -1, anim time 8.
        Dim Fore = PropertyAssemblyHelper.AssembleForegroundProperty(CByte(1), CByte(0), CByte(2), CByte(0), CByte(5), True, CSByte(-1), CByte(8))
        Console.WriteLine("Foreground property {0}: right {1}, top {2}, effect {3}, foreground {4}, anim offset {5}, anim time {6}", Fore, TileinfoHelper.RightProperty(Fore), TileinfoHelper.TopProperty(Fore), TileinfoHelper.SpecialEffect(Fore), TileinfoHelper.IsForeground(Fore), TileinfoHelper.AnimOffset(Fore), TileinfoHelper.AnimTime(Fore))
        Dim Back = PropertyAssemblyHelper.AssembleBackgroundProperty(-1, 10)
        Console.WriteLine("Background property {0}: anim offset {1}, anim time {2}", Back, BackgroundAnimHelper.AnimOffset(Back), BackgroundAnimHelper.AnimTime(Back))

        Dim Doc As New XmlDocument
        Doc.LoadXml("<Settings/>")
        Console.WriteLine("View/Zoom: " & ConfigHelper.GetOrCreateElement(Doc, "View/Zoom", "8"))
        Console.WriteLine(Doc.OuterXml)

        Using Plane As New CheckerPlane
            Plane.Render()
            Console.WriteLine("Pixel (2, 2) of plane {0}: {1}", Plane.PlaneName, Plane.Image.GetPixel(2, 2))
        End Using

        Dim Act As New RenameAction
        Console.WriteLine(Act.Description)
        ' Undo reaches Perform with IsRedo False and Redo with True, so this prints undone and
        ' then redone; Perform never touches the state, so Nothing is enough.
        Act.Undo(Nothing)
        Act.Redo(Nothing)
    End Sub

End Module
