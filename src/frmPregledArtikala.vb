''' <summary>
''' "Promet po grupama" (ROBNO menu): the merchandise turnover of the current firm and object for a
''' date range, summed from the merchandise card RobKartica by article group (MatArtikla.Grupa,
''' named from MatGrupa), in the columns that frmGridPregledRobnoMat shows for one article.
''' </summary>
Public Class frmPregledArtikala
    ''' <summary>
    ''' The two ends of the range. Each is set only through DatumIzPolja, and both ends are
    ''' inclusive in the query.
    ''' </summary>
    Private Od As Date, Do1 As Date
    Private myTable1 As New DataTable

    Private Sub frmPregledArtikala_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Activated focuses vintIndexTB, so T1 is set here as the target on the first activation.
        vintIndexTB = T1
        ' The defaults cover the whole year vlngGODINA, from 1.1. to 31.12.
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
    End Sub

    Private Sub frmPregledArtikala_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        ' Focus returns to the field last left, which T1_Leave records.
        vintIndexTB.Focus()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
      Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1", "T4"
                        ' Val of an empty field is 0, so it fails and Enter does nothing. A day of
                        ' 31 with month 2 passes here, and the year field's full date check
                        ' decides.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T2", "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T3"
                        ' Only at a year field is the whole date checked. A False result keeps
                        ' focus there.
                        If Not DatumIzPolja(T1, T2, T3, Od) Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T6"
                        If Not DatumIzPolja(T4, T5, T6, Do1) Then Exit Sub
                        cmdPrikazi.Focus()
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        NazadS(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
    End Sub

    Private Sub T1_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdPrikazi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Both dates are checked again because the button can be clicked without going through the
        ' fields with Enter. A bad date is coloured red and gets focus.
        If Not DatumIzPolja(T1, T2, T3, Od) Then
            T1.ForeColor = Color.Red : T2.ForeColor = Color.Red : T3.ForeColor = Color.Red
            T1.Focus()
            Exit Sub
        End If
        T1.ForeColor = Color.Black : T2.ForeColor = Color.Black : T3.ForeColor = Color.Black
        If Not DatumIzPolja(T4, T5, T6, Do1) Then
            T4.ForeColor = Color.Red : T5.ForeColor = Color.Red : T6.ForeColor = Color.Red
            T4.Focus()
            Exit Sub
        End If
        T4.ForeColor = Color.Black : T5.ForeColor = Color.Black : T6.ForeColor = Color.Black

        ' Card rows join their article by code and by Sifarnik against MatArtikla.Firma, so rows
        ' without an article are left out. The LEFT JOIN keeps groups missing from MatGrupa, with
        ' a NULL name. The parameters follow the question marks: firm, warehouse, from, to.
        CitajTabeluP(myTable1, "SELECT MatArtikla.Grupa, MatGrupa.Naziv, Sum(RobKartica.Ulaz) AS SumUlaz, " & _
            "Sum(RobKartica.Izlaz) AS SumIzlaz, Sum(RobKartica.Duguje) AS SumDuguje, Sum(RobKartica.Potrazuje) AS SumPotrazuje " & _
            "FROM (RobKartica INNER JOIN MatArtikla ON (RobKartica.SifArtikla = MatArtikla.Sifra) AND (RobKartica.Sifarnik = MatArtikla.Firma)) " & _
            "LEFT JOIN MatGrupa ON (MatArtikla.Grupa = MatGrupa.Sifra) AND (RobKartica.Firma = MatGrupa.Firma) " & _
            "WHERE RobKartica.Firma = ? AND RobKartica.Magacin = ? AND RobKartica.DatDokumenta >= ? AND RobKartica.DatDokumenta <= ? " & _
            "GROUP BY MatArtikla.Grupa, MatGrupa.Naziv ORDER BY MatArtikla.Grupa", _
            vlngSIFRA_FIRME, vlngSIFRA_RAC, Od, Do1)
        ' If Od is after Do1, nothing matches and the grid shows no rows.
        DataGridView1.DataSource = myTable1
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmPregledArtikala_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
