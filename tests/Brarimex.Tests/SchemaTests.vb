Public Class SchemaTests

    ''' <summary>
    ''' The due list (GkKarticaAnalDospelo, read by the opening-balance carry-over as open items)
    ''' keeps a partner's document while its payments fall short of it.
    ''' </summary>
    <Fact>
    Public Sub StavkaOstajeOtvorenaDokNijeIsplacena()
        TestDb.Prijavi()
        Dim cmd = cnADONet1.CreateCommand()
        cmd.CommandText = "INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, SifAnal, DatumNal, BrDok, Dug, Pot) " _
            & "VALUES (1, 1, 1, ?, '2040', 7, '2026-01-15 00:00:00', ?, ?, ?)"
        For Each stavka In {New Object() {1, "F1", 1000, 0}, New Object() {2, "F1", 0, 300}, New Object() {3, "F2", 500, 0}, New Object() {4, "F2", 0, 500}}
            cmd.Parameters.Clear()
            For Each v In stavka
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
        Next

        Dim otvorene As New DataTable
        CitajTabelu(otvorene, "SELECT * FROM GkKarticaAnalDospelo WHERE Firma=1 and  GkKarticaAnalDospelo.Dospelo  <>  GkKarticaAnalDospelo.DospeloANePlaceno   ORDER BY Konto, SifAnal, SifVal", " ")
        Assert.Equal(1, otvorene.Rows.Count)
        Assert.Equal("F1", CStr(otvorene.Rows(0)("BrDok")))
        Assert.Equal(700.0, CDbl(otvorene.Rows(0)("Dospelo")) - CDbl(otvorene.Rows(0)("DospeloANePlaceno")))
    End Sub

End Class
