' STAND-IN for Microsoft Word's automation object (ProgId "Word.Application"), which can't be had
' here. Only the members Pocetna.UpdateDoc calls: a new document, its variables, a DOCVARIABLE field
' over the document's content, text put before it, and SaveAs, which writes the document's text
' (fields shown by their results) to a plain text file.
<System.Runtime.InteropServices.ProgId("Word.Application")> _
Public Class WordApplication
    Public ReadOnly Documents As New WordDocuments

    Public Sub Quit()
        Documents.Clear()
    End Sub
End Class

Public Class WordDocuments
    Inherits List(Of WordDocument)

    Public Overloads Function Add() As WordDocument
        Dim Doc As New WordDocument
        MyBase.Add(Doc)
        Return Doc
    End Function
End Class

Public Class WordDocument
    Public ReadOnly Variables As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Fields As New WordFields
    ' The document's text, each field already replaced by its result.
    Friend Tekst As String = ""

    Public ReadOnly Property Content() As WordRange
        Get
            Return New WordRange(Me)
        End Get
    End Property

    Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As Integer = 0)
        System.IO.File.WriteAllText(FileName, Tekst & vbCrLf)
    End Sub
End Class

' The whole content of a document: the only range UpdateDoc asks for.
Public Class WordRange
    Friend ReadOnly Doc As WordDocument

    Friend Sub New(ByVal Doc As WordDocument)
        Me.Doc = Doc
    End Sub

    Public Sub InsertBefore(ByVal Text As String)
        Doc.Tekst = Text & Doc.Tekst
    End Sub
End Class

Public Class WordFields
    Public Const wdFieldDocVariable As Integer = 64

    ' The field takes the range's place; a DOCVARIABLE field shows the value of the variable it names.
    Public Sub Add(ByVal Range As WordRange, ByVal Type As Integer, ByVal Text As String)
        If Type <> wdFieldDocVariable Then Throw New NotSupportedException("Field type " & Type)
        Dim Vrednost As String = Nothing
        If Not Range.Doc.Variables.TryGetValue(Text.Trim(), Vrednost) Then
            Vrednost = "Error! No document variable supplied."
        End If
        Range.Doc.Tekst = Vrednost
    End Sub
End Class
