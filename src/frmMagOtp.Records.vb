' Keeps the line items of one document in myTable1 in step with the form: it shows the current row
' Red1 in the fields, writes a new or edited row, deletes a row, and rewrites the header fields on
' every row. Each change that touches stock first calls IzmenaLageraM("-") with the row's old
' values, then IzmenaLageraM("+") with the new values, keeping c_Stari and c_Novi. It then calls
' FizickiUpis up to ten times while Greska stays set. If all ten tries fail, it repeats the stock
' calls with the saved values and opposite signs and closes the form. Shared flags drive
' everything: vbooIspravka selects edit mode over entry mode, and vbooPostoji tells whether the
' document already has rows. TekuciRed, BrojRedova and KontoStari track the current row, the row
' count and the konto last written.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmMagOtp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies Red1 into the fields, and does nothing while the document has no rows. Header fields
    ''' are loaded only outside edit mode. q = 0 loads the item fields, and any other value blanks
    ''' T21 to T25.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        If Not vbooPostoji Then
            Exit Sub
        End If

        Try

            With Red1

                If Not vbooIspravka Then

                    ' danmesgod splits the date into the shared Mobule1.dd/mm/gg, which go into
                    ' three boxes. The full value is kept in DatKal1, because UpisiZapis writes
                    ' the date from DatKal1 rather than from the boxes.
                    danmesgod(.Item("DatDokumenta"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = Mobule1.dd
                    T5.Text = Mobule1.mm
                    T6.Text = Mobule1.gg

                    T3.Text = Red1("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    ' Every *Cit lookup reads strSifra_cit and leaves its result in shared Mobule1
                    ' fields, so the code must be set just before the call and the label read just
                    ' after, before the next lookup overwrites it.
                    strSifra_cit = T8.Text
                    VdCit()
                    lb4.Text = Mobule1.strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lb1.Text = Mobule1.strNaziv_cit
                    lbKontoA.Text = Mobule1.strIndikator_cit
                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lb5.Text = Mobule1.strNaziv_cit
                    T11.Text = .Item("BrojOtpremnice")
                    danmesgod(.Item("DatumOtpremnice"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal2 = .Item("DatumOtpremnice")
                    T12.Text = Mobule1.dd
                    T13.Text = Mobule1.mm
                    T14.Text = Mobule1.gg
                    T15.Text = .Item("SifraOtpreme")
                    strSifra_cit = T15.Text
                    KomitentCit()
                    lb5.Text = Mobule1.strNaziv_cit
                    lb14.Text = Mobule1.strMesto_cit
                    T16.Text = .Item("Napomena")
                    T17.Text = .Item("NacinPlacanja")
                    T18.Text = .Item("Dana")
                    danmesgod(.Item("DatumValute"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal3 = .Item("DatumValute")
                    ' The due date is shown only as a label. DatKal3 is what carries it back into
                    ' the row, both on item writes and in the header correction.
                    lb6.Text = Mobule1.dd & "/" & Mobule1.mm & "/" & Mobule1.gg
                    T19.Text = .Item("IndPor")

                End If

                ' Only here does Red1("Konto") reach T20, and KontoCit resolves its name into lb3.
                If q = 0 Then
                    T20.Text = Red1("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T20.Text
                    KontoCit()
                    lb3.Text = Mobule1.strNaziv_cit
                    T21.Text = .Item("SifArtikla")
                    strSifra_cit = T21.Text
                    ArtCit()
                    lb9.Text = Mobule1.strNaziv_cit
                    lb10.Text = Mobule1.strIndikator_cit
                    T22.Text = .Item("Kolicina")
                    Izgled(T22.Name, 3)
                    T23.Text = .Item("Cena")
                    Izgled(T23.Name, 2)
                    T24.Text = Red1("VPVrednost")
                    T25.Text = Red1("Rabat")

                Else

                    T21.Text = ""
                    T22.Text = ""
                    T23.Text = ""
                    T24.Text = ""
                    T25.Text = ""

                End If

            End With

        Catch ex As Exception

            ' Any failure while loading clears vIspravkaGrid, reports the message and closes the
            ' form.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally

        End Try

        ' This also runs after the error path, refreshing the row count label and the grid
        ' selection.
        LabelRK.Text = BrojRedova
        NalogGrid()

    End Sub

    ''' <summary>
    ''' Computes the line value as quantity times price, formatted to two decimals. For example, T22
    ''' "3" and T23 "2.5" give 7.5, which is stored as "7.50". Val reads an empty box as 0. The
    ''' result goes into BFV, which UpisiZapis writes as VPVrednost, so this must run before a
    ''' write.
    ''' </summary>
    Private Sub Racun()

        BFV = 0
        RadnaCena = Val(T23.Text)
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        T24.Text = BFV

    End Sub

    Private Sub UPISI()

        ' Edit mode needs an existing row to change.
        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If

        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

        ' In entry mode the form is reset with BrisiFormu(21) and the article labels are blanked
        ' for the next item. In edit mode the written values stay on screen.
        If Not vbooIspravka Then
            BrisiFormu(21)
            lb9.Text = ""
            lb10.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Writes the form into Red1 and applies the stock changes. It then saves through FizickiUpis
    ''' with retries, and on final failure repeats the stock calls with opposite signs and closes
    ''' the form.
    ''' </summary>
    Private Sub UpisiZapis()

        ' Najveca is called only while the document has no rows and T2 still equals PredlozenBroj.
        ' The retry loop repeats the same check.
        If Not vbooPostoji Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(Mobule1.vTabela, Mobule1.Magacin)
            End If
        End If

        ' In edit mode, Red1 still holds the old values here, so the "-" call uses the old
        ' quantity, value and KontoStari. c_Stari keeps that state for a later reversal.
        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLageraM("-")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
        End If

        ' Entry mode builds a new row. Edit mode overwrites the row that is currently shown.
        If Not vbooIspravka Then
            Red1 = myTable1.NewRow()
        End If
        With Red1

            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB leaves the next line number for this table, magacin and document
                ' number in NajRB.
                NajveciRB(Mobule1.vTabela, Mobule1.Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
                StampajDokumentToolStripMenuItem.Enabled = True
                IspraviDokumentToolStripMenuItem.Enabled = True
            End If

            .Item("DatDokumenta") = DateValue(DatKal1)

            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T20.Text
            ' KontoStari now follows the konto just written, so a later edit or delete passes it
            ' to the "-" call.
            KontoStari = Red1("Konto")
            Konto = Red1("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text)
            .Item("BrojOtpremnice") = T11.Text & ""
            .Item("DatumOtpremnice") = DateValue(DatKal2)
            .Item("SifraOtpreme") = T15.Text
            .Item("Napomena") = T16.Text & ""
            .Item("NacinPlacanja") = T17.Text & ""
            .Item("Dana") = Val(T18.Text)
            .Item("DatumValute") = DateValue(DatKal3)
            .Item("IndPor") = Val(T19.Text)
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T21.Text
            ' Unlike Val elsewhere, CDec raises an exception on an empty or non-numeric box, so
            ' T22 and T23 must hold numbers.
            .Item("Kolicina") = CDec(T22.Text)
            .Item("Cena") = CDec(T23.Text)
            .Item("VPVrednost") = BFV
            .Item("Rabat") = T25.Text
            .Item("RabatIznos") = 0
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = Mobule1.vTabela
        End With

        ' NapuniCenu now reads the updated Red1, so this "+" call uses the new quantity, value and
        ' konto.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLageraM("+")
        If Not Ispravno Then
            Me.Close()
            Exit Sub
        End If
        c_Novi = c

        ' A new row joins the table only after its stock change succeeded. The count and the
        ' current index then move onto it.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0

        ' FizickiUpis is tried up to ten times while Greska stays True. If Ispravno turns False,
        ' the form closes at once with no retry.
        Do
            If Not vbooIspravka Then
                If Not vbooPostoji Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(Mobule1.vTabela, Mobule1.Magacin)
                        ' Before each try on a document's first row, Najveca is called again and
                        ' the row's number is reread from T2.
                        Red1("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            FizickiUpis(myTable1)
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            Gre = Gre + 1

            If Gre = 10 Then
                Exit Do
            End If

        Loop Until Greska = False

        ' Ten failed tries: in edit mode c_Stari is applied with "+", then c_Novi with "-". These
        ' are the two earlier calls in reverse, after which the form closes with Ispravno False.
        If Gre = 10 Then

            If vbooIspravka Then
                c = c_Stari
                IzmenaLageraM("+")
                If Not Ispravno Then
                    Me.Close()
                End If
            End If

            c = c_Novi
            IzmenaLageraM("-")
            If Not Ispravno Then
                Me.Close()
            End If

            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Ispravno = False
            Me.Close()
            Exit Sub

        End If

        LabelRK.Text = BrojRedova
        ' Once a row is saved, vbooPostoji is set, so edit mode becomes available and the Najveca
        ' check is skipped from then on.
        vbooPostoji = True
        NalogGrid()

    End Sub

    Private Sub BrisiZapis()

        ' Deleting needs both edit mode and an existing row, and each missing condition has its
        ' own message.
        If Not (vbooIspravka And vbooPostoji) Then
            If Not vbooIspravka Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If

            If vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If

        End If

        ' The "-" call uses the row's current values and KontoStari, and c_Stari keeps them so a
        ' failed save can apply them again with "+".
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = KontoStari
        NapuniCenu()
        IzmenaLageraM("-")

        If Not Ispravno Then
            Me.Close()
            Exit Sub
        End If
        c_Stari = c

        ' DataRow.Delete marks the row as deleted. FizickiUpis is what saves the removal.
        Red1.Delete()
        Gre = 0

        Do

            FizickiUpis(myTable1)
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If

            Gre = Gre + 1
            If Gre = 10 Then
                Exit Do

            End If

        Loop Until Greska = False

        If Gre = 10 Then
            c = c_Stari
            IzmenaLageraM("+")
            If Not Ispravno Then
                Me.Close()
            End If

            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Ispravno = False
            Me.Close()
            Exit Sub
        End If

        ' After removing the last row, the form returns to an empty new document with T1 focused.
        ' Otherwise the view steps back one row, clamped at 0: deleting at index 3 shows index 2,
        ' and deleting at index 0 shows index 0.
        BrojRedova = BrojRedova - 1

        If BrojRedova = 0 Then
            BrisiFormu(2)
            Unos()
            cmdStampa.Enabled = False
            cmdIspravka.Enabled = False
            cmdNov.Enabled = False
            cmdIspravkaZaglavlja.Enabled = False
            StampajDokumentToolStripMenuItem.Enabled = False
            IspraviDokumentToolStripMenuItem.Enabled = False
            NovToolStripMenuItem.Enabled = False
            IspraviZaglavljeToolStripMenuItem.Enabled = False
            BrisiStavkuToolStripMenuItem.Enabled = False
            StojiNaTB.Enabled = False
            T1.Enabled = True
            T1.Focus()

        Else

            TekuciRed = TekuciRed - 1

            If TekuciRed < 0 Then
                TekuciRed = 0
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            PrikaziZapis(0)


        End If


    End Sub

    ''' <summary>
    ''' Sets the c key from PaziMag, T20 and T21, then calls CitajCenuM, which leaves vStanje and
    ''' vCena. The stock is always shown. The price fills T23 only in entry mode, so an edited row
    ''' keeps its stored price.
    ''' </summary>
    Private Sub CitCenu()

        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T20.Text
        c.SifArtikla = T21.Text
        CitajCenuM()

        lb11.Text = vStanje

        If Not vbooIspravka Then

            T23.Text = vCena
            Izgled("T23", 2)

        End If

    End Sub

    ''' <summary>
    ''' Fills c from Red1 plus PaziMag and PaziKonto, which callers must set first. The quantity
    ''' goes to Izlaz, the value to Pot, and the other amounts are zeroed. Because it reads Red1,
    ''' calling it before the row is overwritten captures old values and calling it after captures
    ''' new ones.
    ''' </summary>
    Private Sub NapuniCenu()

        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = 0
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Izlaz = .Item("Kolicina")
            c.Ulaz = 0
            c.Pot = .Item("VpVrednost")
            c.Dug = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Postoji = False
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With

    End Sub

    ''' <summary>
    ''' Rebinds the grid and selects and scrolls to TekuciRed, which must be a valid row index here.
    ''' </summary>
    Private Sub NalogGrid()

        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()

    End Sub


    ''' <summary>
    ''' Filters keys by ImePolja rather than by the sender, and backspace always passes. The listed
    ''' boxes take digits only, T23 to T25 also take a decimal point, and T22 also takes a minus
    ''' sign for negative quantities.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T20.KeyPress, T24.KeyPress, T25.KeyPress

        If e.KeyChar = vbBack Then

        Else

            If e.KeyChar = "[" Then
                e.KeyChar = ""
            End If

            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Then

                strCeliBrojevi = "0123456789"
                ' InStr returns 0 when the key is absent, and False converts to 0, so this test
                ' rejects characters outside the allowed set.
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

            If ImePolja = "T23" Or ImePolja = "T24" Or ImePolja = "T25" Then

                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

            If ImePolja = "T22" Then

                strCeliBrojevi = ".-0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Remembers the entered box in StojiNaTB and highlights it. Select uses the text's full length
    ''' to mark the whole contents.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T7.Enter, T8.Enter, T9.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T21.Enter, T22.Enter, T23.Enter, T20.Enter, T24.Enter, T25.Enter

        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T7.Leave, T8.Leave, T9.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T21.Leave, T22.Leave, T23.Leave, T20.Leave, T24.Leave, T25.Leave

        StojiNaTB.BackColor = Color.White
        ' vintIndexTB keeps the box that was last left. Ispravka returns focus to it, and the
        ' header correction disables it.
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click

        Ispravka()

    End Sub

    ''' <summary>
    ''' Switches to edit mode and recolours the form and commands. It then shows the last row, so
    ''' with 5 rows TekuciRed becomes 4.
    ''' </summary>
    Private Sub Ispravka()

        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else

            vbooIspravka = True
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = False
            NovToolStripMenuItem.Enabled = True
            IspraviZaglavljeToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = True
            DopuniDokumentToolStripMenuItem.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod

            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()

        End If


    End Sub

    ''' <summary>
    ''' For every row it applies "-" with the old values, then copies the header boxes into the row.
    ''' It then applies "+" with the new values and saves with retries. It runs only in edit mode
    ''' with existing rows.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click

        If Not vbooPostoji Then
            Exit Sub
        End If

        If Not vbooIspravka Then
            Exit Sub
        End If

        Dim q As Integer
        For q = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(q)
            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Red1("Konto")
            NapuniCenu()
            IzmenaLageraM("-")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c

            With Red1

                ' The date text is rebuilt as T5/T4/T6 and T13/T12/T14 in that order for
                ' DateValue. DatKal3 is not rebuilt and keeps its last loaded value.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & " "
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojOtpremnice") = T11.Text & ""
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)
            End With

            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Red1("Konto")
            NapuniCenu()
            IzmenaLageraM("+")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            c_Novi = c
            Gre = 0

            Do
                FizickiUpis(myTable1)
                If Not Ispravno Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If

            Loop Until Greska = False

            ' On final failure only the current row's stock calls are repeated with opposite
            ' signs, and the loop stops.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLageraM("+")
                If Not Ispravno Then
                    Me.Close()
                End If
                c = c_Novi
                IzmenaLageraM("-")
                If Not Ispravno Then
                    Me.Close()
                End If

                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next

        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Leaves header correction disabled and hands control to Unos.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Me.cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

End Class
