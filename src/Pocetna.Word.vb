Partial Public Class Pocetna
    Private Const wdFieldDocVariable As Integer = 64
    Private Const wdFormatText As Integer = 2

    ''' <summary>
    ''' "word dodaj polje": a new Word document gets the rate shown on the form (T2) as a
    ''' DOCVARIABLE field, after the date of that rate (T1), and is saved as text, Pocetna.txt,
    ''' in the folder of the databases.
    ''' </summary>
    Private Sub UpdateDoc()
        Dim oWord As Object
        Dim oDoc As Object
        oWord = CreateObject("Word.Application")
        oDoc = oWord.Documents.Add()
        oDoc.Variables.Add("Stopa", T2.Text)
        oDoc.Fields.Add(oDoc.Content, wdFieldDocVariable, "Stopa")
        oDoc.Content.InsertBefore("Stopa na dan " & T1.Text & ": ")
        oDoc.SaveAs(strDIR & "\Pocetna.txt", wdFormatText)
        oWord.Quit()
    End Sub
End Class
