Imports System.IO

''' <summary>
''' The test form's "word dodaj polje" button, through the Word stand-in in stubs/Word.vb.
''' </summary>
Public Class WordTests

    <Fact>
    Public Sub WordDodajPoljeUpisujeStopuSaFormeUDokument()
        TestDb.Otvori()
        Dim p As New Pocetna
        p.Show()
        p.T2.Text = "12.5"
        p.cmdWord.PerformClick()
        Assert.Equal("Stopa na dan " & p.T1.Text & ": 12.5", File.ReadAllText(Path.Combine(strDIR, "Pocetna.txt")).TrimEnd())
        p.Close()
    End Sub
End Class
