' Handles the buttons, menu items and lookups of the form that edits a RobPredRac document. It
' switches between entry and correction modes, rewrites the header fields on every item row, opens
' search grids and prints the document. It can also copy the whole document into RobFak as a new
' invoice. The procedures share form-level state such as vbooPostoji, vbooIspravka, myTable1,
' BrojRedova, Red1 and TekuciRed; correction needs vbooPostoji, and the header rewrite needs both
' flags. Lookups pass their query to frmGridF2 through strSQL, strRedosled and FirmaDod, and read
' the chosen code back from IzabranaSifra.
Imports System.data.sqlClient

Partial Public Class frmRobPredRac
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enters correction mode by setting vbooIspravka, swapping which buttons and menu items are
    ''' enabled and loading a stored row into the fields.
    ''' </summary>
    Private Sub Ispravka()
        ' Without a stored item, a message is shown and focus goes back to the remembered text
        ' box, so no state is changed.
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        Button1.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True

        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = True
        IspraviZaglavljeToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = True

        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        If vbooPostoji Then
            ' TekuciRed becomes the index of the last row, so with BrojRedova = 5 the row at index
            ' 4 is shown; KontoStari keeps its Konto so that cmdIspravkaZaglavlja_Click can pass
            ' it to PaziKonto.
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            PrikaziZapis(0)
        End If
        ' The current text box is locked and only IdiNaTxt stays editable and focused.
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Copies the header fields T3 to T19 into every item row of the document. Each row is run
    ''' through IzmenaLagera("-") under its old values, rewritten, run through IzmenaLagera("+") and
    ''' saved with FizickiUpis. A cleared Ispravno after any of these steps closes the form.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim rrB As DataRow
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        ' The loop covers BrojRedova rows; with zero rows no row changes, but NalogGrid still
        ' runs.
        For p = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(p)
            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub

            c_Stari = c

            rrB = Red1

            ' Each date is assembled from three text boxes in the order T5/T4/T6 and parsed by
            ' DateValue, which reads it according to the current culture.
            DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
            rrB("DatDokumenta") = DateValue(DatKal1)

            ' Val returns 0 for empty or non-numeric text, so blank numeric fields are stored as 0
            ' rather than rejected.
            rrB("BrojDokDrugi") = Val(T3.Text)
            rrB("Vd") = Val(T8.Text)
            rrB("Nalog") = Val(T9.Text)
            rrB("Vp") = Val(T7.Text)
            rrB("SifKomitenta") = Val(T10.Text)
            rrB("BrojOtpremnice") = Val(T11.Text)


            DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
            rrB("DatumOtpremnice") = DateValue(DatKal2)

            rrB("SifraOtpreme") = Val(T15.Text)
            rrB("Napomena") = T16.Text & ""
            rrB("NacinPlacanja") = T17.Text & ""
            rrB("Dana") = Val(T18.Text)
            rrB("DatumValute") = DateValue(DatKal3)
            rrB("IndPor") = Val(T19.Text)


            rrB = Nothing

            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub

            ' The value of c after the first adjustment is held in c_Stari and the value after the
            ' second in c_Novi, so both adjustments can be reversed if saving fails.
            c_Novi = c
            Gre = 0
            ' FizickiUpis is retried while Greska stays True, for at most ten attempts; if three
            ' attempts fail and the fourth succeeds, Gre ends at 4 and the loop exits normally.
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do

            Loop Until Greska = False
            ' After ten attempts both adjustments are undone in reverse order: c_Stari is added
            ' back with "+", and c_Novi is taken out again with "-". The form then closes with
            ' Ispravno False.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close()

                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
        Next p
        ' NalogGrid runs once, after every row has been rewritten and saved.
        NalogGrid()

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub
    ''' <summary>
    ''' Returns to item entry: vbooIspravka is cleared, the correction and invoice buttons are
    ''' re-enabled, header editing and deleting are disabled, and the fields are reset with
    ''' BrisiFormu(21).
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        Button1.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Starts a new document. It resets vbooPostoji, vbooIspravka and vIspravkaGrid, disables the
    ''' correction, entry, new, print and invoice commands with their menu items, clears the form
    ''' with BrisiFormu(2), opens T1 for input and calls Najveca with vTabela and Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False

        cmdIspravka.Enabled = False
        Button1.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False

        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False


        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""

        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click


        ' The two flags are set before the modal print dialog opens, and the document number is
        ' taken from T2 through Val.
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False

        T21.Enabled = True
        T21.Focus()
    End Sub


    ''' <summary>
    ''' Fills T1, T7, T8 and T20 with defaults from Magacin, RedW and Konto. The query selects the
    ''' RobParametri row whose Posao equals vTabela, and the fields are filled only when BrojRedovaW
    ''' is above zero after CitajTabelu.
    ''' </summary>
    Private Sub Parametri()
        Dim tabelaW As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & (vTabela) & "'"
        CitajTabelu(tabelaW, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T20.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' One handler serves double-clicks on T1, T7, T8, T10, T20 and T21. The previous StojiNaTB is
    ''' kept in vintIndexTB, the clicked box becomes StojiNaTB, and its name picks the lookup in
    ''' TRAZI.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T21.MouseDoubleClick, T20.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case clears IzabranaSifra, sets the sort column, FirmaDod and the query, then shows
    ''' frmGridF2 modally. A non-empty choice is copied into StojiNaTB, and T1_Enter then runs on
    ''' that box whether or not anything was chosen.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""


                strRedosled = "Naziv"
                ' Only the T1, T20 and T21 lookups pass a value in FirmaDod; the others pass an
                ' empty string.
                FirmaDod = vlngSIFRA_FIRME


                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()

                ' IzabranaSifra was emptied just before the dialog, so Len is 0 when nothing is
                ' chosen and the box keeps its old text.
                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If

                T1_Enter(StojiNaTB, e)
            Case "T7" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""

                strRedosled = "Naziv"
                FirmaDod = ""


                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If

                T1_Enter(StojiNaTB, e)

            Case "T8" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""

                strRedosled = "Naziv"
                FirmaDod = ""


                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If

                T1_Enter(StojiNaTB, e)
            Case "T10" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If

                T1_Enter(StojiNaTB, e)
            Case "T15" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                ' T15 searches the same MatKomitent table as T10.
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If

                T1_Enter(StojiNaTB, e)
            Case "T20"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999

                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()

                If Len(Brarimex.IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)

            Case "T21" 'Ovde treba da stoji sifra entitet koji se trazi

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik

                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then

                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
        End Select

    End Sub

    ''' <summary>
    ''' Once closed, the form is handed to CloseMinForma and then disposed.
    ''' </summary>
    Private Sub frmRobPredRac_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' The menu items call the matching button handlers, so both paths run the same checks and mode
    ''' changes.
    ''' </summary>
    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        cmdUnos_Click(sender, e)
    End Sub

    Private Sub IspraviZaglavljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviZaglavljeToolStripMenuItem.Click
        cmdIspravkaZaglavlja_Click(sender, e)
    End Sub
    Private Sub StampajDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDokumentToolStripMenuItem.Click
        cmdStampa_Click(sender, e)
    End Sub

    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click

        ' Deleting needs a stored document; without one, only a message is shown.
        If vbooPostoji Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")


        End If


    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()


    End Sub
    ''' <summary>
    ''' In correction mode, a double-clicked grid row is mapped back to its myTable1 row through
    ''' DataBoundItem, which keeps the index right when the grid order differs from the table.
    ''' Header double-clicks give RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex

            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Copies the rows of this RobPredRac document into RobFak as a new invoice with a single
    ''' INSERT ... SELECT, then runs NapuniCenu, CitajCenu and DodajCenu for each row of myTable1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim tabelaW As DataTable
        Dim Faktura As Integer

        If BrojRedova = 0 Then

            MessageBox.Show("Nema podataka za pravljenje racuna", "UPOZORENJE !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        Else
            tabelaW = New DataTable
            strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM RobFAk WHERE Firma= " & (vlngSIFRA_FIRME) & "AND Magacin= " & (Magacin) & ""
            CitajTabelu(tabelaW, strSQL, " ")


            ' The invoice number is one above the highest BrojDokumenta in RobFak for this firm
            ' and Magacin, so a highest of 57 gives 58. With no invoices, MAX returns NULL and
            ' numbering starts at 1.
            If IsDBNull(RedW("NajvecaSifra")) Then
                Faktura = 1
            Else
                Faktura = RedW("NajvecaSifra") + 1
            End If

            ' Document, shipment and due dates are all set to Today, Dana to 0 and NazivTabele to
            ' the literal 'RobFak'. The other columns are copied from the RobPredRac rows that
            ' match the firm, the T1 Magacin and the T2 document number.
            strSQL = "INSERT INTO RobFak ( Firma, Magacin, BrojDokumenta, RB, DatDokumenta, BrojDokDrugi, Konto, Vd, Nalog, " &
                     "Vp, SifKomitenta, BrojOtpremnice, DatumOtpremnice, SifraOtpreme, Napomena, NacinPlacanja, " &
                     "Dana, DatumValute, IndPor, Sifarnik, SifArtikla, Kolicina, Cena, VPVrednost, Rabat, " &
                     "RabatIznos, NetoVrednost, Akciza, AkcizaIznos, TaksaIznos, ZavisniTrosakJM, ZavisniTrosakIznos, Tb, " &
                     "SifraPoreza1, Por1, Por1Iznos, SifraPoreza2, Por2, Por2Iznos, SifraPoreza3, Por3, Por3Iznos, " &
                     "SifraPoreza4, Por4, Por4Iznos, BrutoVrednost, AvansnaS, Redosled, NabavnaCena, DatumS, Korisnik, NazivTabele, KontoA ) " &
                     "SELECT RobPredRac.Firma, RobPredRac.Magacin, " & (Faktura) & ", RobPredRac.RB, " &
                      "#" & (Today) & "#" & ", RobPredRac.BrojDokDrugi, RobPredRac.Konto, RobPredRac.Vd, RobPredRac.Nalog, " &
"RobPredRac.Vp, RobPredRac.SifKomitenta, RobPredRac.BrojOtpremnice, " &
"#" & (Today) & "#" & ", RobPredRac.SifraOtpreme, RobPredRac.Napomena, RobPredRac.NacinPlacanja, " &
"0, " &
"#" & (Today) & "#" & ", RobPredRac.IndPor, RobPredRac.Sifarnik, RobPredRac.SifArtikla, RobPredRac.Kolicina, RobPredRac.Cena, RobPredRac.VPVrednost, RobPredRac.Rabat, RobPredRac.RabatIznos, RobPredRac.NetoVrednost, RobPredRac.Akciza, RobPredRac.AkcizaIznos, RobPredRac.TaksaIznos, RobPredRac.ZavisniTrosakJM, RobPredRac.ZavisniTrosakIznos, RobPredRac.Tb, RobPredRac.SifraPoreza1, RobPredRac.Por1, RobPredRac.Por1Iznos, RobPredRac.SifraPoreza2, RobPredRac.Por2, RobPredRac.Por2Iznos, RobPredRac.SifraPoreza3, RobPredRac.Por3, RobPredRac.Por3Iznos, RobPredRac.SifraPoreza4, RobPredRac.Por4, RobPredRac.Por4Iznos, RobPredRac.BrutoVrednost, RobPredRac.AvansnaS, RobPredRac.Redosled, RobPredRac.NabavnaCena, RobPredRac.DatumS, RobPredRac.Korisnik, 'RobFak', RobPredRac.KontoA " &
                     "FROM RobPredRac WHERE Firma= " & (vlngSIFRA_FIRME) & "AND  Magacin =" & (CInt(Val(T1.Text))) & " AND BrojDokumenta =" & (CInt(Val(T2.Text))) & " "
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1

            ' ExecuteNonQuery returns the number of inserted rows, which is stored in Razno.
            Razno = mySelectComand.ExecuteNonQuery()


            For i = 0 To BrojRedova - 1

                Red1 = myTable1.Rows(i)
                ' Rezrvacija is False only while the three price calls run for a row, and it is
                ' set back to True after each row.
                Rezrvacija = False
                NapuniCenu()
                CitajCenu()
                DodajCenu()
                Rezrvacija = True

            Next i

            MessageBox.Show("Formirana je faktura broj " + CType(Faktura, String), "ZAVRSEN PRENOS U FAKTURE", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub


    ''' <summary>
    ''' Every resize of the form is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

End Class
