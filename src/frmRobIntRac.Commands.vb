' Handles the buttons, lookups and grid of a document form whose rows live in myTable1, passing
' data to helper routines through shared fields (Red1, PaziMag, KojiMag, PaziKonto, c, Ispravno,
' Greska) that must be set before each call. Header correction walks every row: it takes out each
' row's old stock effect, writes the new header values into the row, puts the effect back and then
' saves. Lookups set strSQL, strRedosled, FirmaDod and IzabranaSifra before opening frmGridF2
' modally, then read IzabranaSifra back. Any helper that clears Ispravno makes the form close.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Math


Partial Public Class frmRobIntRac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only for an existing document in correction mode that is not posted. For each row it
    ''' takes out the stock effect using the old header values, copies the header text boxes into
    ''' the row, puts the effect back with the new values and saves the row.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIspravkaZaglavlja.Click

        Dim i As Integer


        If vbooPostoji = False Then
            Exit Sub
        End If

        If vbooIspravka = False Then
            Exit Sub
        End If

        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        ' The progress bar shows only during the loop. Its Maximum equals BrojRedova, so the last
        ' Value (BrojRedova - 1) never fills it before it is hidden.
        For i = 0 To BrojRedova - 1

            If i = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i

            If i = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If

            Red1 = myTable1.Rows(i)
            KontoStari = Red1.Item("Konto")

            ' Each row is handled in two passes: KojiMag 0 uses the row's Magacin and Konto, and
            ' KojiMag 1 uses Prodavnica and Konto_mag1. NapuniCenu must run before IzmenaLagera so
            ' that c is filled for the current PaziMag and PaziKonto.
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu() 'ovo napuni cene po osnovu koda za jedan propisan broj i datum
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            ' c is saved after each stock change so the rollback below can undo exactly what was
            ' applied.
            c_Stari = c
            PaziMag = Red1.Item("Prodavnica")
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu() 'ovo napuni cene po osnovu koda za jedan propisan broj i datum
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari1 = c

            With Red1
                ' The date is built as T5/T4/T6, and DateValue reads that text using the current
                ' culture's date settings.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & " "
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("Prodavnica") = Val(T10.Text)
            End With


            ' The "+" passes read Prodavnica again after it has been replaced from T10, so stock
            ' is added to the new store and not the old one.
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu() 'ovo napuni cene po osnovu koda za jedan propisan broj i datum
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub

            c_Novi = c
            PaziMag = Red1.Item("Prodavnica")
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu() 'ovo napuni cene po osnovu koda za jedan propisan broj i datum
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Novi1 = c

            ' FizickiUpis is retried while Greska stays True. The loop stops after the tenth
            ' attempt, so the save is tried at most 10 times.
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska
            ' Reaching ten attempts undoes all four changes: the two old amounts are added back
            ' and the two new amounts are removed again. The form then closes with Ispravno set to
            ' False.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close()
                c = c_Novi1
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
        Next
        ' The grid is refreshed once, after every row has been rewritten.
        Call NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub
    ''' <summary>
    ''' Header correction is turned off while entry mode is active.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnos.Click

        cmdIspravkaZaglavlja.Enabled = False
        Unos()


    End Sub

    ''' <summary>
    ''' Leaves correction mode and clears the form with BrisiFormu(12). Focus goes to IdiNaTxt and
    ''' vintIndexTB is disabled.
    ''' </summary>
    Private Sub Unos()

        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        BackColor = BOJA
        Call BrisiFormu(12)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Resets the form to a blank new document. All action buttons are disabled, and only T1 is
    ''' enabled and focused. Najveca runs last with the current vTabela and Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNov.Click

        Proknjizen = False

        vIspravkaGrid = False


        vbooPostoji = False
        vbooIspravka = False

        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False

        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False


        BackColor = BOJA
        lblHELP.Text = TipkeUnos
        Call BrisiFormu(2)
        lbl9.Text = ""
        lbl10.Text = ""


        T1.Enabled = True
        T1.Focus()


        vintIndexTB.Enabled = False

        Call Najveca(vTabela, Magacin)

    End Sub

    ''' <summary>
    ''' Val returns 0 for non-numeric text, so an empty T2 sets ZadatBroj to 0. The print dialog is
    ''' modal, so focus moves to T12 only after it closes.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStampa.Click

        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)

        frmRobStampaDok.ShowDialog()

        StojiNaTB.Enabled = False
        T12.Enabled = True
        T12.Focus()
    End Sub

    ''' <summary>
    ''' Fills default field values from RobParametri for the current vTabela. Magacin and Konto come
    ''' from shared fields, while VP and VD come from the RedW row.
    ''' </summary>
    Private Sub Parametri()

        Dim MyTabela As New DataTable

        ' Single quotes in vTabela are doubled so the value stays inside the SQL string literal.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"

        Call CitajTabelu(MyTabela, strSQL, " ")

        ' With no matching parameter row, the fields are left unchanged.
        If BrojRedovaW > 0 Then
            'ovde napuni polja ako ima parametara

            T1.Text = Magacin 'magacin
            T7.Text = RedW.Item("VP") ' vp
            T8.Text = RedW.Item("VD")  ' vd
            T11.Text = Konto  ' konto
        End If

    End Sub

    ''' <summary>
    ''' One handler serves six text boxes. The box that previously had focus is kept in vintIndexTB
    ''' before StojiNaTB becomes the clicked box, and its Name decides which lookup TRAZI opens.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T10.MouseDoubleClick, T11.MouseDoubleClick, T12.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        'za nova polja
        TRAZI(e)
        'kraj
    End Sub

    ''' <summary>
    ''' Every case follows the same steps: clear IzabranaSifra, set the sort order, FirmaDod and
    ''' query, and show frmGridF2 modally. The box is overwritten only if something was chosen.
    ''' T1_Enter runs afterwards either way, so cancelling still re-runs that box's enter logic.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If

                Call T1_Enter(StojiNaTB, e)


            Case "T7" 'vp

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVp"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If


                Call T1_Enter(StojiNaTB, e)
            Case "T8" 'vd

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVd"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If


                Call T1_Enter(StojiNaTB, e)
            ' T10 opens the same MatRac lookup with the same filter as T1.
            Case "T10" 'za mesto troska prodavnice

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If


                Call T1_Enter(StojiNaTB, e)
            Case "T11"  'ovde konto

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If

                Call T1_Enter(StojiNaTB, e)

            Case "T12"  'za provere pri prodaji

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"

                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If

                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub


    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Releases the form through CloseMinForma and then disposes it.
    ''' </summary>
    Private Sub frmRobIntRac_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call CloseMinForma(Me)
        Dispose()

    End Sub
    ''' <summary>
    ''' Loads a grid row into the fields, but only for an existing document in correction mode.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        'ovo je dupli klik na mis

        If vbooIspravka = True And vbooPostoji = True Then
        Else
            Exit Sub
        End If

        inde = 0
        inde = e.RowIndex
        ' A negative index comes from a header click, so nothing is loaded.
        If inde < 0 Then Exit Sub
        ' The grid row index is mapped to the myTable1 index through the bound DataRowView,
        ' because sorting can change the grid order. For example, grid row 0 may be table row 5.
        inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)

        Red1 = myTable1.Rows(inde)
        ' The row's Konto is kept in KontoStari, the account the header-correction loop uses for
        ' the old stock pass.
        KontoStari = Red1("Konto")
        TekuciRed = inde
        Call PrikaziZapis(0)
        StojiNaTB.Focus()

    End Sub

    ''' <summary>
    ''' Every resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
