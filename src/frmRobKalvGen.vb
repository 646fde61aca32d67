''' <summary>
''' Generates a wholesale calculation in the active warehouse from a document kept under VP 78 in
''' another warehouse, and spreads a customs amount over its rows. Enter in T1 lists that
''' warehouse's VP 78 documents and proposes a number in T2. A grid click or Enter picks the source
''' document and its total. Enter in T3, which takes the margin percent, enables the customs dialog,
''' and that dialog enables generation. Generation writes one RobKalV row per source row, posts each
''' to stock through the shared c structure, saves the customs record and then sets Indik = 1 on the
''' source.
''' </summary>
Public Class frmRobKalvGen
    ''' <summary>
    ''' Holds the grouped document list shown in the grid; myTable holds the source rows, myTable1
    ''' the new calculation rows and myTableC the customs record.
    ''' </summary>
    Dim myTableM As New DataTable
    Dim myTable As New DataTable
    Dim myTable1 As New DataTable
    Dim myTableC As New DataTable

    Dim gSQL As String
    Dim BrojRedova As Integer
    Dim Red1 As DataRow
    Dim Red As DataRow
    Dim RedC As DataRow
    Dim broj As Integer
    Dim strSQL As String
    Dim sSQL As String
    ''' <summary>
    ''' Set from the grid's value column when a document is picked, and used as the divisor that
    ''' spreads the customs amount.
    ''' </summary>
    Dim Iznos As Double
    Dim Koef As Double
    Dim Zavisni As Double
    Dim Vrednost As Double
    Dim NabVred As Double
    Dim VpVred As Double
    Dim Cena As Double
    Dim Marza As Double
    Dim Kolicina As Double
    ''' <summary>
    ''' -1 means no row has been recorded yet, so Enter in the grid selects nothing.
    ''' </summary>
    Dim RedPreEntera As Integer = -1

    Private Sub frmRobKalvGen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
    End Sub

    Private Sub frmRobKalvGen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Source warehouse offered by default; T1 must still be confirmed with Enter to load its
        ' documents.
        T1.Text = 300
        NazivForme = Me
        vTabela = "RobKalV"
        vTabelaP = "RobKalV"
        IdiNaTxt = T1
        PosTxt = T3
        ' Both buttons stay off until T3 is confirmed and the customs dialog has run, in that
        ' order.
        cmdCarina.Enabled = False
        cmdGenerisi.Enabled = False
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"                          'MAGACIN
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Label2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            ' PredlozenBroj, shown in T2 after this call, is the lowest number the
                            ' T2 branch accepts.
                            Najveca(vTabela, vlngSIFRA_RAC)
                            ' One row per document and Indik; Ulaz in these rows is negated, so
                            ' the sum of Ulaz*Cena*-1 gives a positive value rounded to 2 places,
                            ' which becomes Iznos when the row is picked.
                            gSQL = "SELECT" & _
                                  " BrojDokumenta, Indik, ROUND(SUM(Ulaz * Cena * -1),2) as Vrednost, COUNT(*) as Redova" & _
                                  " FROM RobOst WHERE Firma = " & vlngSIFRA_FIRME & _
                                  " AND Magacin = " & Val(T1.Text) & _
                                  " AND VP = 78 GROUP BY BrojDokumenta, Indik"

                            CitajTabeluM(myTableM, gSQL, " ")
                            DataGridView1.AllowUserToAddRows = False
                            DataGridView1.RowHeadersVisible = False
                            DataGridView1.DataSource = myTableM
                            ' Descending on the document number column puts the highest numbers
                            ' first, before rows are colored.
                            DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)

                            Dim BrojR As Integer
                            BrojR = DataGridView1.RowCount
                            ' Column 1 is Indik; zero marks a document not yet generated, because
                            ' a successful generation sets it to 1.
                            For i As Integer = 0 To BrojR - 1
                                If Val(DataGridView1.Rows(i).Cells(1).Value.ToString) = 0 Then
                                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.YellowGreen
                                    DataGridView1.Rows(i).DefaultCellStyle.SelectionBackColor = Color.YellowGreen
                                End If
                            Next

                            T2.Text = PredlozenBroj
                            SkokS(StojiNaTB)
                        End If
                    Case "T2"
                        ' The source warehouse in T1 must differ from the active warehouse, which
                        ' receives the calculation rows.
                        If vlngSIFRA_RAC = Val(T1.Text) Then
                            MsgBox("PROMENITE MAGACIN U KOJI SE GENERISE MORA BITI VELEPRODAJA ", MsgBoxStyle.OkOnly, "UPOZORENJE !")
                            T1.Focus()
                            Exit Sub
                        End If
                        ' A number below the proposal leaves focus in T2 with no message.
                        If Val(StojiNaTB.Text) < PredlozenBroj Then
                            Exit Sub
                        End If
                        SkokS(StojiNaTB)
                        If Val(Label4.Text) = 0 Then
                            MsgBox("NISTE IZABRALI DOKUMENAT IZ KOG SE GENERISE ", MsgBoxStyle.OkOnly, "UPOZORENJE !")
                            T2.Focus()
                            Exit Sub
                        Else
                        End If
                    Case "T3"
                        cmdCarina.Enabled = True
                        cmdGenerisi.Enabled = False
                        cmdCarina.Focus()

                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        NazadS(StojiNaTB)

                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was just taken from StojiNaTB.Name, so this case matches in every
                    ' box and F12 always closes the form.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter
        StojiNaTB = sender
        ' Selecting the whole text lets typing replace the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave
        StojiNaTB.BackColor = Color.White
        ' Records the box being left in the shared vintIndexTB.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Ee = e
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        inde = 0
        inde = e.RowIndex


        ' A header click gives row index -1 and picks nothing.
        If inde < 0 Then
            Exit Sub
        Else
            SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifra = SadrzajCelije
            Label4.Text = IzabranaSifra
            ' Column 2 is the grouped value from the list query.
            Iznos = Val(DataGridView1.Rows(inde).Cells(2).Value)
            T2.Focus()
        End If
    End Sub

    Private Sub DataGridView1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles DataGridView1.PreviewKeyDown
        ' PreviewKeyDown runs before the grid handles Enter, so the row read here is still the one
        ' the user was on.
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCell IsNot Nothing Then
            RedPreEntera = DataGridView1.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp

        If e.KeyCode = Keys.Enter Then
            ' This repeats the click handler's selection, using the row recorded in
            ' PreviewKeyDown.
            inde = 0
            ' The chosen row is the one that was current when Enter was pressed, recorded before
            ' the grid moves the current cell.
            inde = RedPreEntera
            If inde < 0 Then
                Exit Sub
            Else
                SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
                IzabranaSifra = SadrzajCelije
                Label4.Text = IzabranaSifra
                Iznos = Val(DataGridView1.Rows(inde).Cells(2).Value)
                T2.Focus()
            End If
        End If
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKalvGen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs CloseMinForma on this form before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdCarina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCarina.Click

        ' The number typed in T2 identifies the calculation rows and the customs record. The
        ' values entered in the dialog are shown below for checking.
        Carina = New CarinaStru
        Carina.Firma = vlngSIFRA_FIRME
        Carina.Magacin = vlngSIFRA_RAC
        Carina.NazivTabele = vTabelaP
        Carina.BrojDokumenta = Val(T2.Text)
        Carina.Indikator = 9
        frmRobCarina.ShowDialog()
        ' Generation is enabled once the dialog returns, however it was closed.
        cmdGenerisi.Enabled = True
        Ljci.Text = Carina.JCI
        LO18.Text = Carina.OsnovicaPdvVisa
        L18.Text = Carina.PdvVisa
        LO8.Text = Carina.OsnovicaPdvNiza
        L8.Text = Carina.PdvNiza
        Lc.Text = Carina.Carina
        Lt.Text = Carina.Ostalo
    End Sub

    Private Sub cmdGenerisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerisi.Click

        ' Disabled first so a second click cannot generate the same note twice. Enter in T3
        ' enables customs again, and the customs dialog enables generation.
        cmdCarina.Enabled = False
        cmdGenerisi.Enabled = False

        ' Checked again because T1 can change after T2 was confirmed.
        If vlngSIFRA_RAC = Val(T1.Text) Then
            MsgBox("PROMENITE MAGACIN U KOJI SE GENERISE MORA BITI VELEPRODAJA ", MsgBoxStyle.OkOnly, "UPOZORENJE !")
            T1.Focus()
            Exit Sub
        End If

        If Val(Label4.Text) = 0 Then
            MsgBox("NISTE IZABRALI DOKUMENAT IZ KOG SE GENERISE ", MsgBoxStyle.OkOnly, "UPOZORENJE !")
            T2.Focus()
            Exit Sub
        Else
        End If

        ' Reads every line of the picked source document from the source warehouse.
        strSQL = "SELECT * FROM RobOst WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & Val(T1.Text) & " AND VP = 78 AND BrojDokumenta =" & CInt(Val(IzabranaSifra)) & ""
        CitajTabelu(myTable, strSQL, " ")
        ' An empty result stops generation with a message, before anything is written.
        If BrojRedovaW < 1 Then
            MsgBox("Ne postoji zadati broj dokumenta", MsgBoxStyle.Information, "Upozorenje")
            Exit Sub
        End If

        ' Looks for the target number in the active warehouse; myTable1 then also receives the new
        ' rows, so its schema comes from this query.
        sSQL = "SELECT * FROM RobKalV WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & Carina.BrojDokumenta & " ORDER BY RB"
        CitajTabelu1(myTable1, sSQL, " ")
        If BrojRedovaW1 > 0 Then
            MsgBox("Vec Postoji  broj dokumenta  " & Carina.BrojDokumenta, MsgBoxStyle.Information, "Upozorenje")
            Exit Sub
        End If

        ' Customs share per unit of source value; for example a customs amount of 100 on an Iznos
        ' of 1000 gives 0.1.
        Koef = Math.Round(Val(Carina.Carina) / Val(Iznos), 15, MidpointRounding.AwayFromZero)

        For i As Integer = 0 To BrojRedovaW - 1
            RedW = myTable.Rows(i)
            Red1 = myTable1.NewRow
            With Red1
                .Item("Firma") = RedW.Item("Firma")
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = Carina.BrojDokumenta
                ' Lines are numbered from 1 in source row order.
                .Item("RB") = i + 1
                .Item("DatDokumenta") = RedW.Item("DatDokumenta")
                .Item("BrojDokDrugi") = ""
                .Item("Konto") = "1320"
                .Item("Vd") = RedW.Item("Vd")
                .Item("Nalog") = RedW.Item("Nalog")
                .Item("Vp") = 13
                .Item("SifKomitenta") = RedW.Item("SifKomitenta")
                ' The source document number is kept as text in the invoice number field.
                .Item("BrojFakture") = RedW.Item("BrojDokumenta").ToString
                .Item("DatumFakture") = RedW.Item("DatDokumenta")
                .Item("IznosFakture") = Iznos
                .Item("IznosZavTros") = Carina.Carina
                .Item("IndikatorZavTros") = 0
                .Item("IndPoreza") = 0
                .Item("DatumValute") = RedW.Item("DatDokumenta")
                .Item("IndikatorCeneDob") = 0
                .Item("Sifarnik") = RedW.Item("Sifarnik")
                .Item("SifArtikla") = RedW.Item("SifArtikla")
                ' Source quantities are stored negated, so flipping the sign gives the quantity
                ' received.
                Kolicina = RedW.Item("Ulaz") * -1
                .Item("Kolicina") = Kolicina
                .Item("Cena") = RedW.Item("Cena")
                .Item("Rabat") = 0
                .Item("RabatIznos") = 0
                .Item("Akciza") = 0
                .Item("AkcizaIznos") = 0
                .Item("TaksaIznos") = 0
                ' Line value comes from Dug, negated the same way.
                Vrednost = RedW.Item("Dug") * -1
                ' Format rounds the share to 2 decimals; with Koef 0.1 and a Dug of -250, Vrednost
                ' is 250 and Zavisni 25.00.
                Zavisni = Format(Vrednost * Koef, "0.00")
                .Item("ZavisniTrosakJM") = Zavisni
                .Item("ZavisniTrosakIznos") = Zavisni
                .Item("Tb") = RedW.Item("Tb")
                .Item("SifraPoreza1") = RedW.Item("SifraPoreza1")
                .Item("PPor1") = RedW.Item("Por1")
                .Item("PPor1Iznos") = 0
                .Item("SifraPoreza2") = RedW.Item("SifraPoreza2")
                .Item("PPor2") = RedW.Item("Por2")
                .Item("PPor2Iznos") = 0
                .Item("SifraPoreza3") = RedW.Item("SifraPoreza3")
                .Item("PPor3") = RedW.Item("Por3")
                .Item("PPor3Iznos") = 0
                .Item("SifraPoreza4") = RedW.Item("SifraPoreza4")
                .Item("PPor4") = RedW.Item("Por4")
                .Item("PPor4Iznos") = 0

                ' Continuing the example: NabVred 275; with 20 in T3, Marza is 55.00 and
                ' VpVrednost 330.
                NabVred = Vrednost + Zavisni
                .Item("NabVrednost") = NabVred
                .Item("Marza") = Val(T3.Text)
                Marza = Format((NabVred * Val(T3.Text)) / 100, "0.00")
                .Item("MarzaIznos") = Marza
                .Item("VpVrednost") = NabVred + Marza
                ' Unit wholesale price; 330 over a quantity of 10 (Ulaz -10) gives 33.00.
                Cena = Format((NabVred + Marza) / Kolicina, "0.00")
                .Item("VpCena") = Cena
                .Item("AvansnaS") = 0
                .Item("DatumS") = Now
                .Item("Korisnik") = vstrKORISNIK
                .Item("NazivTabele") = vTabela
                .Item("KontoA") = 0
                .Item("Proknjizen") = False
            End With
            myTable1.Rows.Add(Red1)
            ' Each row is saved before its stock posting, so earlier rows stay written if a later
            ' posting fails.
            myAdapter1.Update(myTable1)
            '********************************************************************
            PaziMag = vlngSIFRA_RAC
            KojiMag = 0
            PaziKonto = "1320"
            NapuniCenu()

            '******Knjizi RobLag******

            '********************************************************************
            IzmenaLagera("+")
            ' A failed posting closes the form. Rows already saved stay in place, no customs
            ' record is written and the source is not marked.
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
        Next


        '******************************************************************
        '******************POSEBNA FORMA ZA CARINU ************************

        sSQL = "SELECT * FROM RobKalVCarina WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & Carina.BrojDokumenta
        ' A customs record under this number would mean it was generated before, so nothing more
        ' is written.
        CitajTabeluC(myTableC, sSQL, " ")
        If BrojRedovaWc > 0 Then
            MsgBox("Postoji zadati broj dokumenta u carini, kako je to moguce?", MsgBoxStyle.Information, "Upozorenje")
            Exit Sub
        End If

        ' Copies the values returned by the customs dialog, keyed like the calculation rows.
        RedWc = myTableC.NewRow
        With RedWc
            .Item("Firma") = Carina.Firma
            .Item("Magacin") = Carina.Magacin
            .Item("NazivTabele") = Carina.NazivTabele
            .Item("BrojDokumenta") = Carina.BrojDokumenta
            .Item("JCI") = Carina.JCI
            .Item("OsnovicaPdvVisa") = Carina.OsnovicaPdvVisa
            .Item("PdvVisa") = Carina.PdvVisa
            .Item("OsnovicaPdvNiza") = Carina.OsnovicaPdvNiza
            .Item("PdvNiza") = Carina.PdvNiza
            .Item("Carina") = Carina.Carina
            .Item("Ostalo") = Carina.Ostalo
            .Item("Rezarva") = 0
        End With
        myTableC.Rows.Add(RedWc)
        myAdapterC.Update(myTableC)
        '******************************************************************
        '******************************************************************


        '******posle uspesnog generisanja*******

        strSQL = "UPDATE RobOst SET Indik = 1 WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & Val(T1.Text) & " AND VP = 78 AND BrojDokumenta =" & CInt(Val(IzabranaSifra)) & ""
        ' The UPDATE text is passed through the same CitajTabelu call used for reads.
        CitajTabelu(myTable, strSQL, " ")
        MsgBox("Zavrseno generisanje ", MsgBoxStyle.Information, "USPESNO")
        cmdKraj.Focus()
    End Sub

    ''' <summary>
    ''' Copies the row just built in Red1 into the shared structure c for the stock posting, so it
    ''' must run after Red1 is filled. The wholesale price, margin, quantity (as Ulaz) and wholesale
    ''' value (as Dug) are carried over, and the other amounts are set to zero.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            Lager = True
            c.Firma = .Item("Firma")
            ' Warehouse and account come from PaziMag and PaziKonto, set just before the call, not
            ' from Red1.
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("VpCena")
            c.MarzaVeliko = .Item("Marza")
            c.Ztv = 0
            c.Ulaz = .Item("Kolicina")
            c.Postoji = True
            c.Izlaz = 0
            c.Dug = .Item("VpVrednost")
            c.Pot = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub
End Class
