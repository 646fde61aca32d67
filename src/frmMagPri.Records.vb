' Handles the document-entry screen, in which each item row of a stock document is shown in text
' boxes, saved, edited, deleted or re-headed. The form holds its state in shared flags:
' vbooPostoji tells whether a current item exists, and vbooIspravka chooses between entry mode and
' edit mode. Red1 is the current DataRow of myTable1, and TekuciRed and BrojRedova track the grid
' position and the row count. Every write follows the same order. NapuniCenu fills c from Red1 and
' IzmenaLageraM takes the old values out with "-" and puts the new ones in with "+". FizickiUpis
' is then retried up to ten times, and if it keeps failing both stock calls are reversed.
Partial Public Class frmMagPri
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the text boxes from Red1, so Red1 must already point at the wanted row. Header fields
    ''' are loaded only in entry mode. A q of 0 shows the item fields, and any other value blanks
    ''' them.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        '///////////////////////////////////
        If vbooPostoji = False Then
            ' With no current item there is no row to show, so the grid is not refreshed either.
            Exit Sub
        End If
        '///////////////////////////////////

        Try

            Dim Red1 As DataRow = Me.Red1

            If vbooIspravka = False Then

                With Red1
                    ' danMesGod splits the document date into dd, mm and gg, which feed the day,
                    ' month and year boxes below.
                    Call danMesGod(.Item("DatDokumenta"), dd, mm, gg)
                End With
                Me.DatKal1 = Red1.Item("DatDokumenta")

                T4.Text = dd
                T5.Text = mm
                T6.Text = gg

                T3.Text = Red1.Item("BrojDokDrugi").ToString

                T8.Text = Red1.Item("Vd")
                ' Each lookup follows one pattern: the code goes in strSifra_cit, the lookup is
                ' called, and the name is read back from strNaziv_cit.
                strSifra_cit = T8.Text
                Call VdCit()
                lb4.Text = strNaziv_cit

                T9.Text = Red1.Item("Nalog")

                T7.Text = Red1.Item("Vp")
                strSifra_cit = T7.Text
                Call VpCit()
                lb1.Text = strNaziv_cit
                ' VpCit also leaves a value in strIndikator_cit, and lbKontoA shows it.
                lbKontoA.Text = strIndikator_cit

                T10.Text = Red1.Item("SifKomitenta")
                strSifra_cit = T10.Text
                Call KomitentCit()
                lb5.Text = strNaziv_cit

                T11.Text = Red1.Item("BrojFakture").ToString

                Call danMesGod(Red1.Item("DatumFakture"), dd, mm, gg)
                Me.DatKal2 = Red1.Item("DatumFakture")

                T12.Text = dd
                T13.Text = mm
                T14.Text = gg

                T15.Text = Red1.Item("IznosFakture")
                T16.Text = Red1.Item("Napomena")

                T22.Text = Red1.Item("IndikatorCeneDob")

            End If

            If q = 0 Then

                T23.Text = Red1.Item("Konto")
                ' strIndikator_cit is cleared here, so any value left over from the Vp lookup
                ' cannot carry into the account lookup.
                strIndikator_cit = ""
                strSifra_cit = T23.Text
                Call KontoCit()
                lb3.Text = strNaziv_cit

                T24.Text = Red1.Item("SifArtikla")
                strSifra_cit = T24.Text
                Call ArtCit()
                lb9.Text = strNaziv_cit
                ' lb10 takes the second value that ArtCit returns, from strIndikator_cit.
                lb10.Text = strIndikator_cit

                T25.Text = Red1.Item("Kolicina")
                ' The quantity box is formatted by Izgled with argument 3.
                Call Izgled(T25.Name, 3)
                T26.Text = Red1.Item("VpCena")
                T27.Text = Red1.Item("VPVrednost")

            Else

                ' For any nonzero q, only the article, quantity, price and value boxes are
                ' blanked, and the lookup labels keep their text.
                T24.Text = ""
                T25.Text = ""
                T26.Text = ""
                T27.Text = ""

            End If

            Red1 = Nothing

        Catch ex As Exception

            ' Any read error, such as a missing column, clears vIspravkaGrid, shows the message
            ' and closes the form.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally

        End Try

        ' Runs even after the Catch block, so the row count and grid selection are refreshed in
        ' every case.
        LabelRK.Text = BrojRedova
        Call NalogGrid()

    End Sub
    ''' <summary>
    ''' Computes the line value as quantity times price and rounds it to two decimals. For example,
    ''' a quantity of 3 and a price of 12.5 give 37.50, which goes into BFV and T27. UpisiZapis
    ''' later stores BFV as VPVrednost. Val reads non-numeric text as 0, so an empty box gives 0.
    ''' </summary>
    Private Sub Racun()

        Taksa = 0
        NFV = 0
        BFV = 0
        Porezi = 0
        dblRabat = 0
        IznosP1 = 0
        IznosP2 = 0
        IznosP3 = 0
        IznosP4 = 0
        VBP = 0
        dblVpCena = 0
        RadnaCena = Val(T26.Text)
        BFV = Format((Val(T25.Text) * RadnaCena), "0.00")
        T27.Text = BFV

    End Sub

    ''' <summary>
    ''' Saves the current item. In edit mode there must be an existing item first, and in entry mode
    ''' the item fields are then cleared for the next line.
    ''' </summary>
    Private Sub UPISI()

        If vbooIspravka = True And vbooPostoji = False Then

            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub

        End If

        Call UpisiZapis()

        ' Focus moves to IdiNaTxt after the save, whether it worked or not, because UpisiZapis
        ' reports its own failures.
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

        If vbooIspravka = False Then
            Call BrisiFormu(19)
            lb9.Text = ""
            lb10.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Writes the form into Red1 and keeps the stock in step. In edit mode the old row values are
    ''' taken out first. After the fields are overwritten, NapuniCenu reads Red1 again, so the "+"
    ''' call uses the new values.
    ''' </summary>
    Private Sub UpisiZapis()
        '///////////////////////////////////
        If vbooPostoji = False Then
            ' In this check and in the retry loop, a document number still equal to PredlozenBroj
            ' makes the code call Najveca again just before the write.
            If PredlozenBroj = Val(T2.Text) Then
                Call Najveca(vTabela, Magacin)
            End If
        End If
        '///////////////////////////////////
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            ' KontoStari holds the account the row had when it was loaded, so the reversal hits
            ' the account that first received the stock.
            PaziKonto = KontoStari
            Call NapuniCenu()
            Mag = True
            Call IzmenaLageraM("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            ' Keeps the removed state in c_Stari so the rollback below can put it back.
            c_Stari = c
        End If
        '///////////////////////////////////
        If vbooIspravka = False Then
            ' In entry mode a fresh row is made. It joins myTable1 only after the stock update
            ' works.
            Red1 = myTable1.NewRow
        End If
        '///////////////////////////////////
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB sets NajRB, and that becomes the item's RB within this document
                ' number.
                Call NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(Me.DatKal1)
            .Item("BrojDokDrugi") = T3.Text + " "
            .Item("Konto") = T23.Text
            ' The new account becomes KontoStari, so a later edit or delete of this row reverses
            ' against it.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text)
            .Item("BrojFakture") = T11.Text + " "
            .Item("DatumFakture") = DateValue(Me.DatKal2)
            .Item("IznosFakture") = Val(T15.Text)
            .Item("Napomena") = T16.Text + " "
            .Item("IndikatorCeneDob") = Val(T22.Text)
            .Item("Sifarnik") = vlngSifarnik
            '///////////////////////////////////
            .Item("SifArtikla") = T24.Text
            .Item("Kolicina") = Val(T25.Text)
            .Item("VpCena") = Val(T26.Text)
            ' VPVrednost comes from BFV as Racun last set it, not from T27.
            .Item("VPVrednost") = BFV
            '///////////////////////////////////
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
        End With
        '///////////////////////////////////
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        Call NapuniCenu()
        Mag = True
        Call IzmenaLageraM("+")
        If Ispravno = False Then
            Me.Close()
            Exit Sub
        End If
        ' c_Novi keeps the applied state so a failed save can reverse it.
        c_Novi = c
        '///////////////////////////////////
        If vbooIspravka = False Then
            ' Only new rows are added. In edit mode Red1 is already in the table and has been
            ' changed in place.
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        '///////////////////////////////////
        Gre = 0
        Do
            If vbooIspravka = False Then
                '///////////////////////////////////
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Call Najveca(vTabela, Magacin)
                        ' The row's document number is reloaded from T2 after Najveca runs.
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
                '///////////////////////////////////
            End If
            Call FizickiUpis(myTable1)
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            Gre = Gre + 1
            If Gre = 10 Then
                Exit Do
            End If
        Loop While Greska = True
        '///////////////////////////////////
        If Gre = 10 Then
            '///////////////////////////////////
            If vbooIspravka = True Then
                c = c_Stari
                Mag = True
                Call IzmenaLageraM("+")
                If Ispravno = False Then
                    Me.Close()
                End If
            End If
            '///////////////////////////////////
            c = c_Novi
            Mag = True
            Call IzmenaLageraM("-")
            If Ispravno = False Then
                Me.Close()
            End If
            '///////////////////////////////////
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        '///////////////////////////////////
        LabelRK.Text = BrojRedova
        ' After a good save an item exists, which allows edit mode and deletion.
        vbooPostoji = True
        Call NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletes the current item in edit mode. Its stock is taken out first, then the row is marked
    ''' deleted and written with the same ten-try loop. If the write fails, the stock is put back.
    ''' </summary>
    Private Sub BrisiZapis()

        If vbooIspravka = True And vbooPostoji = True Then
            '///////////////////////////////////
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Mag = True
            Call IzmenaLageraM("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            '///////////////////////////////////
            c_Stari = c
            ' The stock reversal happens before the delete, because NapuniCenu reads its values
            ' from Red1.
            Red1.Delete()
            '///////////////////////////////////
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            If Gre = 10 Then
                c = c_Stari
                Mag = True
                Call IzmenaLageraM("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                '///////////////////////////////////
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            '///////////////////////////////////
            BrojRedova = BrojRedova - 1
            ' When the last row is gone, the form returns to an empty header in entry mode, and
            ' only T1 is left enabled to start a new document.
            If BrojRedova = 0 Then
                Call BrisiFormu(2)
                Call Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
            Else
                ' Steps back one row, clamped at 0. For example, deleting at index 0 with rows
                ' left gives -1, which becomes 0 and so shows the new first row.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then
                    TekuciRed = 0
                End If
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari must match the newly shown row, so a later edit reverses the right
                ' account.
                KontoStari = Red1.Item("Konto")
                Call PrikaziZapis(0)
            End If
            '///////////////////////////////////
        ElseIf vbooIspravka = False Then
            '///////////////////////////////////
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            '///////////////////////////////////
        ElseIf vbooPostoji = False Then
            '///////////////////////////////////
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            '///////////////////////////////////
        End If

    End Sub

    ''' <summary>
    ''' Fills the key fields of c from the form, calls CitajCenuM, and shows the vStanje that
    ''' results in lb11.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T23.Text
        c.SifArtikla = T24.Text
        Mag = True
        Call CitajCenuM()
        lb11.Text = vStanje
    End Sub
    ''' <summary>
    ''' Copies the current Red1 into c as an incoming movement: quantity goes to Ulaz and value to
    ''' Dug, with the outgoing and margin fields at zero. The store and account come from PaziMag
    ''' and PaziKonto, so callers set those first.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim Red1 As DataRow
        Red1 = Me.Red1
        c.Firma = Red1.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = Red1.Item("SifArtikla")
        c.DatVeliko = Red1.Item("DatDokumenta")
        c.CenaVeliko = Red1.Item("VpCena")
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Ulaz = Red1.Item("Kolicina")
        c.Postoji = True
        c.Izlaz = 0
        c.Dug = Red1.Item("VpVrednost")
        c.Pot = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK
        Red1 = Nothing
    End Sub

    ''' <summary>
    ''' Binds the table, then selects and scrolls to TekuciRed. TekuciRed must be a valid row index
    ''' when this runs.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        Call KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by the field named in ImePolja. Backspace always passes. Integer
    ''' fields take digits only. T16, T26 and T27 also take a point, and T15 and T25 also take a
    ''' minus sign. For example, "-" goes through in T25 but is blanked in T26.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T23.KeyPress, T22.KeyPress, T9.KeyPress, T1.KeyPress, T8.KeyPress, T27.KeyPress, T26.KeyPress, T25.KeyPress, T24.KeyPress, T7.KeyPress, T2.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T6.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress
        '///////////////////////////////////
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            ' Returns before the filters, since InStr would not find backspace in any allowed set
            ' and would block it.
            Exit Sub
        End If
        '///////////////////////////////////
        If e.KeyChar = "[" Then e.KeyChar = ""
        '///////////////////////////////////
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" _
            Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" _
            Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T17" Or ImePolja = "T18" _
            Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T22" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
        '///////////////////////////////////
        If ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
        '///////////////////////////////////
        If ImePolja = "T15" Or ImePolja = "T25" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
        '///////////////////////////////////
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T23.Enter, T22.Enter, T9.Enter, T1.Enter, T8.Enter, T27.Enter, T26.Enter, T25.Enter, T24.Enter, T7.Enter, T2.Enter, T15.Enter, T14.Enter, T13.Enter, T6.Enter, T12.Enter, T11.Enter, T10.Enter, T5.Enter, T4.Enter, T3.Enter
        ' Keeps the focused box in StojiNaTB and selects all its text, so typing replaces the old
        ' value. Yellow marks the active field.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T23.Leave, T22.Leave, T9.Leave, T1.Leave, T8.Leave, T27.Leave, T26.Leave, T25.Leave, T24.Leave, T7.Leave, T2.Leave, T15.Leave, T14.Leave, T13.Leave, T6.Leave, T12.Leave, T11.Leave, T10.Leave, T5.Leave, T4.Leave, T3.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB keeps the last box left, and Ispravka and other methods later refocus or
        ' disable it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub
    ''' <summary>
    ''' Switches to edit mode and shows the last row of the document, or refuses if no item exists
    ''' yet.
    ''' </summary>
    Private Sub Ispravka()

        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If

        vbooIspravka = True

        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True

        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod

        If vbooPostoji = True Then
            ' Starts at the last row. For example, with 4 rows TekuciRed becomes 3.
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)
        End If

        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False

        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Writes the header fields from the form onto every item row of the document. Each row goes
    ''' through its own reversal, update, reapply and save cycle, so a failure partway leaves
    ''' earlier rows already saved.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim i As Integer
        '///////////////////////////////////
        If vbooPostoji = False Then
            Exit Sub
        End If
        '///////////////////////////////////
        If vbooIspravka = False Then
            Exit Sub
        End If
        '///////////////////////////////////
        For i = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(i)
            KontoStari = Red1.Item("Konto")
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Mag = True
            Call IzmenaLageraM("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
            '///////////////////////////////////
            With Red1
                ' Builds DatKal1 as month/day/year text from the T5, T4 and T6 boxes, and
                ' DateValue then parses it.
                DatKal1 = T5.Text + "/" + T4.Text + "/" + T6.Text
                .Item("DatDokumenta") = DateValue(Me.DatKal1)
                .Item("BrojDokDrugi") = T3.Text + " "
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                strSifra_cit = T7.Text
                Call VpCit()
                lb1.Text = strNaziv_cit
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojFakture") = T11.Text + " "
                .Item("DatumFakture") = DateValue(Me.DatKal2)
                .Item("IznosFakture") = Val(T15.Text)
                .Item("Napomena") = T16.Text + " "
                .Item("IndikatorCeneDob") = Val(T22.Text)
            End With
            '///////////////////////////////////
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            ' The account is not changed by a header edit, so the new stock goes back under the
            ' same KontoStari.
            PaziKonto = KontoStari
            Call NapuniCenu()
            Mag = True
            Call IzmenaLageraM("+")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Novi = c
            '///////////////////////////////////
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            '///////////////////////////////////
            If Gre = 10 Then
                c = c_Stari
                Mag = True
                Call IzmenaLageraM("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                c = c_Novi
                Mag = True
                Call IzmenaLageraM("-")
                If Ispravno = False Then
                    Me.Close()
                End If
                '///////////////////////////////////
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            '///////////////////////////////////
        Next
        ' Refreshes the grid once, after all rows have been rewritten.
        Call NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub
    ''' <summary>
    ''' Returns to entry mode for the same document and clears the item fields, given as 19 to
    ''' BrisiFormu, so a new line can be typed.
    ''' </summary>
    Private Sub Unos()

        vbooIspravka = False

        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA

        Call BrisiFormu(19)

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Starts a new document. Every flag and action button is reset, the whole form is cleared with
    ''' BrisiFormu(2), and T1 takes focus. Najveca is then called for the store and table.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False

        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False

        Me.BackColor = BOJA

        lblHELP.Text = TipkeUnos

        Call BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()

        vintIndexTB.Enabled = False

        Call Najveca(vTabela, Magacin)

    End Sub
    ''' <summary>
    ''' Sets the flags that frmRobStampaDok reads and passes the current document number in
    ''' ZadatBroj. The dialog is modal, so the focus change runs only after it closes.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)

        frmRobStampaDok.ShowDialog()

        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()

    End Sub
    ''' <summary>
    ''' Loads the RobParametri row for this vTabela and, when one exists, fills default store, Vp,
    ''' Vd and account. Single quotes in vTabela are doubled so they stay inside the SQL text
    ''' literal.
    ''' </summary>
    Private Sub Parametri()
        '///////////////////////////////////
        Dim DT As New DataTable
        '///////////////////////////////////
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        ' CitajTabelu reports its result through BrojRedovaW and RedW, and those are what the code
        ' checks below.
        Call CitajTabelu(DT, strSQL, " ")
        '///////////////////////////////////
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
        '///////////////////////////////////
    End Sub

End Class
