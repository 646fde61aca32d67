Imports System.IO
Imports System.Text.RegularExpressions

Public Class SchemaTests

    ''' <summary>
    ''' Every table that the program's SQL names (after FROM, INTO, UPDATE or JOIN in a string) and
    ''' every table that the new-year job empties exists in a year's database made from the schema.
    ''' </summary>
    <Fact>
    Public Sub SvakaTabelaIzKodaPostojiUNovojBazi()
        TestDb.Otvori()
        Dim sql As New Regex("\b(?:FROM|INTO|UPDATE|JOIN)\s+\[?([A-Za-z]\w*)", RegexOptions.IgnoreCase)
        Dim noviGod As New Regex("tabele\(\d+\)\s*=\s*""(\w+)""")
        Dim nema As New SortedSet(Of String)
        For Each fajlKoda In Directory.GetFiles(Path.Combine(TestDb.Koren(), "src"), "*.vb")
            For Each linijaKoda In File.ReadAllLines(fajlKoda)
                If linijaKoda.TrimStart().StartsWith("'") Then Continue For
                Dim imena = noviGod.Matches(linijaKoda).Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToList()
                For Each literal As Match In Regex.Matches(linijaKoda, """([^""]*)""")
                    imena.AddRange(sql.Matches(literal.Groups(1).Value).Cast(Of Match).Select(Function(m) m.Groups(1).Value))
                Next
                For Each imeTabele In imena
                    If imeTabele.ToUpper() <> "SELECT" AndAlso Not DaLiPostojiTabela(imeTabele) Then nema.Add(imeTabele & " (" & Path.GetFileName(fajlKoda) & ")")
                Next
            Next
        Next
        Assert.Empty(nema)
    End Sub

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
