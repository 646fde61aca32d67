Public Class frmMatPorez
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim vbooZapisPostoji As Boolean

    Private Sub frmMatPorez_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' This is set again on every activation so NazivForme follows whichever form is in front.
        NazivForme = Me                     'obavezno u svakoj formi
    End Sub

    Private Sub frmMatPorez_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me                 ' obavezno u svakoj formi
        NajvecaSifra()
        vTabelaP = "MatPorez"
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown

        'U cilju uniformnosti, u ovoj formi se koristi pracenje identifikacije trenutno aktivnog polja u formi promenjivom  ImePolja

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter                                                     'Napred (Enter ili Strelica nadole

                Select Case ImePolja
                    Case "T1"
                        ' Only an empty code or one of more than five characters keeps focus here.
                        ' T1 accepts only digits, so Val gives at most 99999, which fits CInt.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                        Else
                            PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If
                    ' T7 is the last field. Enter here saves the record, clears the form and
                    ' returns input to the code field.
                    Case "T7"
                        ' On ove forme ovo je poslednje polje za unos u formi

                        T7.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        ' This inserts or updates depending on vbooZapisPostoji, which the last
                        ' PrikaziZapis set.
                        UpisiZapis()

                        BrisiFormu(CInt("0"))

                    Case Else
                        Skok(StojiNaTB)

                End Select
            Case Keys.Escape                                                ' Nazad (Strelica nagore)
                Select Case ImePolja
                    Case "T1"                                                ' Prvo Text polje
                        Me.Close()

                    Case Else
                        Nazad(StojiNaTB)

                End Select
            Case Keys.F1                                            'F1 se koristi za pozivanje dokumenta
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select

            Case Keys.F2                                            ' F2 se koristi za nalazenje sloga u formi
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F10                                           ' koristi se za snimanje sloga (Update u SQL DB)
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11                                           ' brisanje sloga u bazi (DELETE File-a u DB)

                Select Case ImePolja
                    ' Deleting is offered only from the name, rate and account fields, and only
                    ' when a record was loaded.
                    Case "T2", "T3", "T4"

                        If vbooZapisPostoji Then
                            BrisiZapis()
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("POREZA ne postoji!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "Brisanje poreza")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was just set from StojiNaTB.Name, so this case always matches and
                    ' F12 closes the form from any field.
                    Case StojiNaTB.Name                             ' KRAJ RADA SA FORMOM
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The code is numeric and joined into the SQL without quotes. When no row is found, the form
    ''' is cleared and vbooZapisPostoji becomes False, so the next save inserts a new row with this
    ''' code.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        ' Zadatak procedure PrikaziZapis je da  prikaze jedan slog u formi
        ' Primenjuje se kada Slog postoji, u suprotnom proverava se BrojRedova
        ' Ako je BrojRedova = 0 znaci da SIFRA se ne nalazi u tabeli BrojRedova
        gSQL = "SELECT * FROM MatPoreza WHERE Sifra = " & vvarSifra & ""

        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            ' A NULL column cannot be assigned to Text and throws, which closes the form.
            Try
                'Ako zapis postoji:
                With Red1
                    T1.Text = .Item("Sifra")       ' SIFRA POREZA
                    T2.Text = .Item("Naziv")  ' NAZIV POREZA
                    T3.Text = .Item("StopaPoreza")        ' Stopa Poreza
                    T4.Text = .Item("ZiroRacunPoreza")        ' Zir.Rac.poreza
                    T5.Text = .Item("RbObr1Poreza")         ' RbObr1Poreza
                    T6.Text = .Item("RbObr2Poreza")        ' RbObr2Poreza
                    T7.Text = .Item("KontoPoreza")        ' Konto Poreza

                    vbooZapisPostoji = True
                End With

            Catch exp As Exception
                vIspravkaGrid = False
                MessageBox.Show(exp.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
                Me.Close()
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub UpisiZapis()

        ' Procedura UpisiZapis u sebi kombinuje INSERT i UPDATE zadatka
        ' Ako zapis vec postoji samo se menjaju polja vrednostima iz formi
        ' Ako zapis ne postoji onda se kreira novi slog u bazi (Adding row-a u table)

        ' :::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        '  MODUL ZA UPIS SLOGA U FORMI NA LISTU SQL BAZE PODATAKA     INSERT
        '         BEGIN INSERT MODUL
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        If vbooZapisPostoji = False Then
            ' This assumes myTable1 still holds the schema from the SELECT * in PrikaziZapis. That
            ' is the case because Enter on T1 always loads it before T7 can be reached.
            Red1 = myTable1.NewRow()
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            .Item("StopaPoreza") = Val(T3.Text.Replace(",", "."))
            .Item("ZiroRacunPoreza") = T4.Text & ""
            .Item("RbObr1Poreza") = Val(T5.Text)
            .Item("RbObr2Poreza") = Val(T6.Text)
            .Item("KontoPoreza") = T7.Text & ""
        End With
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        ' Update must run before NajvecaSifra, because NajvecaSifra reuses myTable1 and Red1 for
        ' the MAX query.
        myAdapter.Update(myTable1)
        NajvecaSifra()      ' Zato sto lice moze vise puta unositi u formi
        '::::::::::::::::::::::::::::::::::::::::::::::::::::
        '
        '     END INSERT MODUL
        '
        '::::::::::::::::::::::::::::::::::::::::::::::::::::
    End Sub


    Private Sub BrisiZapis()
        Dim intBrisiAns As Int16
        If vbooZapisPostoji = True Then
            intBrisiAns = MsgBox("Da li ste sigurni ?", vbApplicationModal + vbExclamation + vbYesNo + vbDefaultButton2, "Brisanje poreza")
            ' 7 is the No answer; vbDefaultButton2 makes No the default.
            If intBrisiAns = 7 Then    ' Korisnik je odustao od brisanja zapisa
                Exit Sub
            End If
            ' Rows(0) is the single row loaded by code in PrikaziZapis.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            NajvecaSifra()      ' Zato sto nije lice jedino koje moze vise puta unositi u formi
            vbooZapisPostoji = False
        End If
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress

        ' Backspace exits early so the digit filter on T1 does not block it. "[" is refused in
        ' every field.
        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        ElseIf e.KeyChar = "[" Then
            e.KeyChar = Chr(0)

        End If
        ' ImePolja is set in KeyDown, which fires before KeyPress for the same key, so the filter
        ' applies to the field being typed in.
        Select Case ImePolja
            ' za dozvoljene N(nemerike) vrednosti se blokira unos N(Neprihvatljivih) oznaka
            Case "T1"
                ' postavlja se citav NIZ dozvoljenih (prihv.) vrednosti
                strCeliBrojevi = "0123456789"

                ' proverava se da li je UBACENA vrednost u NIZ. Ukoliko je UBACENA vrednost van
                ' NIZA, ona nije ubacena u NIZ, nema je u NIZU Dozvoljenih prihvatljivih vrednosti
                ' InStr vraca nulu ako UBACENA vrednost nije string NIZa i u tom slucaju ne dozvoljava se ubacivanje u polje

                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    ' Chr(0) cancels the typed character.
                    e.KeyChar = Chr(0)
                End If


        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter
        'PROCEDURA KOJA DODELJUJE PARAMETARE PRIMATELJU FOKUSA (ENTER STATEMENT)

        StojiNaTB = sender                     'prihvatanje parametara objekta sa forme
        ' Selecting all the text lets a new entry replace the old one without deleting it first.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))  'selekcija celog texta
        StojiNaTB.BackColor = Color.Yellow    'promena boje
        StojiNaTB.Focus()                      'definicija aktivnosti

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave
        'PROCEDURA KOJA ISKLJUCUJE PARAMETAR PRIMATELJA FOKUSA (LEAVE STATEMENT)
        StojiNaTB.BackColor = Color.White    'bela boja , default za sve kontrole
    End Sub

    Private Sub NajvecaSifra()
        ' NEMA PARAMETARA

        ' Funkcija daje u labelu najveci dodeljen broj sifre u listi
        ' Koristi se za pronalazenje prve slobodne vrednosti SIFRE
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatPoreza"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW

        ' Izlazna promenljiva LabelNajvecaSifra.CAPTION koristi se kao ulazna promenljiva u "SlobodnaObjedinjeneFunkcije.NoviBroj"
        ' Vraca slobodnu vrednost koja ce se upisati u formu

        Red1 = RedW
        ' MAX returns one row, and it is NULL when the table is empty. For example, with codes 1,
        ' 3 and 7 the label shows 7.
        If IsDBNull(Red1.Item("NajvecaSifra")) = True Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles double-click on T1 only.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender                     'prihvatanje parametara objekta sa forme
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"                    ' Sifra poreza, za Tret Double poziv Sif.Sl.EDIT.
                ' This is cleared first so that if nothing is chosen, Val("") gives 0 and code 0
                ' is looked up.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, StopaPoreza FROM MatPoreza"
                frmGridF2.ShowDialog()
                ' Rezultat Forme Nalazenja je sifra sloga u IzabranaSifra

                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' This re-highlights the field and selects the code that was just loaded.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmMatSif.ShowDialog()

        ' After the dialog, the current field is locked and input returns to the code field.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatPorez_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Dispose()
    End Sub
    Private Sub lblHELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHELP.Click

    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
