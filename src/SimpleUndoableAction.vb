''' <summary>
''' A base undo action that routes both Undo and Redo into one Perform override, passing True for a
''' redo and False for an undo.
''' </summary>
Public MustInherit Class SimpleUndoableAction
    Implements IUndoableAction

    Public Sub Redo(ByVal State As IAbiatharState) Implements IUndoableAction.Redo
        Me.Perform(State, True)
    End Sub

    Public Sub Undo(ByVal State As IAbiatharState) Implements IUndoableAction.Undo
        Me.Perform(State, False)
    End Sub

    Public MustOverride Sub Perform(ByVal State As IAbiatharState, ByVal IsRedo As Boolean)

    Public MustOverride ReadOnly Property Description() As String Implements IUndoableAction.Description
End Class
