''' <summary>
''' A reversible editor step that is replayed against the state and has a readable description.
''' </summary>
Public Interface IUndoableAction
    Sub Undo(ByVal State As IAbiatharState)

    Sub Redo(ByVal State As IAbiatharState)

    ReadOnly Property Description() As String
End Interface
