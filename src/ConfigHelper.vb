' Reads, writes and creates XML elements addressed by slash-separated paths of child names below
' the document root. GetElement walks the path one name at a time and throws when a step is
' missing. HasElement turns that failure into False, and CreateElement and GetOrCreateElement use
' it to add only the missing steps.
Imports System.Xml

Public Class ConfigHelper

    ''' <summary>
    ''' Both the getter and the setter throw when any step of the path is missing, so callers check
    ''' HasElement or create the path first.
    ''' </summary>
    Public Shared Property Element(DocTree As XmlDocument, Path As String) As String
        Get
            Return GetElement(DocTree, Path).InnerText
        End Get
        Set(value As String)
            GetElement(DocTree, Path).InnerText = value
        End Set
    End Property

    Public Shared Function HasElement(DocTree As XmlDocument, Path As String) As Boolean
        Try
            Return GetElement(DocTree, Path) IsNot Nothing
        Catch ex As Exception
            ' Any exception during the walk counts as a missing element, not only a missing step.
            Return False
        End Try
    End Function

    Public Shared Sub CreateElement(DocTree As XmlDocument, Path As String, Optional Value As String = "")
        If HasElement(DocTree, Path) Then Return

        Dim ParentNode = DocTree.DocumentElement
        ' Existing steps are reused and missing ones are appended. For "a/b/c" where only "a"
        ' exists, b and c are created under it.
        For Each Name In Split(Path, "/")
            Dim Child = ParentNode(Name)
            If Child Is Nothing Then
                Dim NewChild = DocTree.CreateElement(Name)
                ParentNode.AppendChild(NewChild)
                ParentNode = NewChild
            Else
                ParentNode = Child
            End If
        Next
        ' Only the last element on the path gets the value.
        ParentNode.InnerText = Value
    End Sub

    Public Shared Function GetOrCreateElement(DocTree As XmlDocument, Path As String, Optional DefaultVal As String = "") As String
        ' An existing value wins. DefaultVal is written only when the path was missing.
        If HasElement(DocTree, Path) Then Return Element(DocTree, Path)
        CreateElement(DocTree, Path, DefaultVal)
        Return DefaultVal
    End Function

    Private Shared Function GetElement(DocTree As XmlDocument, Path As String) As XmlElement
        Dim Node As XmlNode = DocTree.DocumentElement
        For Each Name In Split(Path, "/")
            ' Item returns the first child element with that name, so a later sibling with the
            ' same name is never reached.
            Node = Node.Item(Name)
            If Node Is Nothing Then
                Throw New Exception
            End If
        Next
        Return CType(Node, XmlElement)
    End Function

End Class
