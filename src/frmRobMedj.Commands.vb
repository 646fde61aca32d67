' Handles the form's lookups, navigation and menu commands. A lookup picks a query from the
' focused field's name, opens the shared grid dialog, copies any chosen code into the active text
' box and then re-runs that box's enter handler. Label double-clicks open maintenance dialogs,
' menu items forward to the command buttons, and a grid double-click loads a row for editing.
' These steps pass data through variables held outside these methods, such as ImePolja, StojiNaTB,
' IzabranaSifra, strSQL and FirmaDod.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmRobMedj
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' IzabranaSifra is cleared first in each case, so a cancelled dialog leaves the text box
    ''' unchanged. T1_Enter runs whether or not a code was chosen. An ImePolja value not listed here
    ''' does nothing.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja

            ' T1 and T10 run the same query filtered by the firm code, T7 and T8 clear FirmaDod,
            ' and T12 and T13 set it to other values. strRedosled and FirmaDod are set before
            ' ShowDialog, so they are in place while the dialog is open.
            Case "T1"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)


            Case "T7"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T8"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T10"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T12"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T13"
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)


        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CloseMinForma is called before Dispose, so it still receives a live form.
    ''' </summary>
    Private Sub frmRobMedj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub L1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick, L1.MouseDoubleClick, L3.MouseDoubleClick, L4.MouseDoubleClick, L5.MouseDoubleClick
        ' One handler serves labels L1 to L5; the label's name chooses which dialog OTVORI opens.
        Dim myLabela As Label = sender
        ImeLabele = myLabela.Name
        OTVORI()
    End Sub

    Private Sub OTVORI()
        ' The current text box is stored in vintIndexTB before the dialog opens. A name other than
        ' L1 to L5 opens nothing.
        vintIndexTB = StojiNaTB
        Select Case ImeLabele
            Case "L1"
                frmMatVp.ShowDialog()
            Case "L2"
                frmMatVd.ShowDialog()
            Case "L3"
                frmMatRac.ShowDialog()
            Case "L4"
                frmMatKonto.ShowDialog()
            Case "L5"
                frmMatArtikla.ShowDialog()
        End Select

    End Sub


    Private Sub KarticaKupcaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KarticaKupcaToolStripMenuItem.Click
        frmGkKarticaSif.ShowDialog()
    End Sub

    Private Sub NOVIToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NOVIToolStripMenuItem.Click
        cmdNov_Click(sender, e)
    End Sub

    Private Sub STAMPAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STAMPAToolStripMenuItem.Click
        cmdStampa_Click(sender, e)
    End Sub

    Private Sub KARTICAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KARTICAToolStripMenuItem.Click

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Rows load for editing only when both vbooIspravka and vbooPostoji are true.
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            ' A double-click on the header row gives a RowIndex of -1, so the handler exits.
            If inde < 0 Then Exit Sub
            Red1 = myTable1.Rows(inde)
            ' The row's Konto and index are saved before PrikaziZapis(0) shows the record.
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
            Return
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
