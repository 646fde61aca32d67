' Lists documents from the table named by vTabelaP and builds general-ledger order lines from
' them. PrikaziGrid fills DataGridView1 with one row per document for the current firm and
' Magacin, optionally limited to unposted documents by Button2. cmdKontiraj_Click checks the order
' header fields and rejects an order number that already exists in GkNalog. It then empties four
' work tables and calls the routine chosen by Izbor (1 to 16); NapraviStavku builds and saves one
' line at a time from the template row RedWc. The methods pass their state through shared
' module-level variables such as strSQL, DodatniIzbor, IznosN, RB and myTable1, so the order of
' calls matters.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid only when the filter in DodatniIzbor differs from the one last shown
    ''' (DodatniIzborP) or ComboBox1 is still enabled. The first display disables ComboBox1, which
    ''' locks the document kind and makes Button5 refuse further changes. When TipK has no SQL
    ''' branch below, strSQL keeps whatever text it last held.
    ''' </summary>
    Private Sub PrikaziGrid()
        If DodatniIzbor <> DodatniIzborP Or ComboBox1.Enabled = True Then
            Label10.Text = ComboBox1.Text
            ComboBox1.Enabled = False
            If TipK = 0 Then
                ' GROUP BY lists every selected column, so a document stored as several rows shows
                ' up once. DodatniIzbor is appended as raw SQL after the Magacin condition, so it
                ' must be empty, a space, or start with " AND".
                strSQL = "SELECT  " & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen FROM MatKomitent,  " _
                & vTabelaP & " WHERE  " _
                & vTabelaP & ".SifKomitenta = MatKomitent.Sifra AND  " _
                & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " _
                & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & DodatniIzbor _
                & " GROUP BY  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " _
                & vTabelaP & ".DatDokumenta, " & vTabelaP & ".Proknjizen "
            End If
            ' Same shape as TipK 0, but the partner is another MatRac entry matched on both Firma
            ' and MagacinU, not a MatKomitent row.
            If TipK = 1 Then
                strSQL = "SELECT " & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".MagacinU, MatRac.Naziv, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen  FROM MatRac, " _
                & vTabelaP & " WHERE " _
                & vTabelaP & ".Firma = MatRac.Firma AND " _
                & vTabelaP & ".MagacinU = MatRac.Sifra AND  " _
                & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " _
                & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & DodatniIzbor _
                & " GROUP BY  " _
                & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".MagacinU, MatRac.Naziv, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen  "
            End If
            ' Like TipK 1, except that the joined MatRac entry is found through the Prodavnica
            ' column.
            If TipK = 4 Then
                strSQL = "SELECT " & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".Prodavnica, MatRac.Naziv, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen  FROM MatRac, " _
                & vTabelaP & " WHERE " _
                & vTabelaP & ".Firma = MatRac.Firma AND " _
                & vTabelaP & ".Prodavnica = MatRac.Sifra AND  " _
                & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " _
                & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & DodatniIzbor _
                & " GROUP BY  " _
                & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".Prodavnica, MatRac.Naziv, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen  "
            End If
            If TipK = 5 Then

                ' No lookup join here; MT, Objekat and KontoT come straight from the document
                ' table and are all part of the grouping.
                strSQL = "SELECT " & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".MT, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Objekat, " _
                & vTabelaP & ".KontoT, " _
                & vTabelaP & ".Proknjizen  FROM   " _
                & vTabelaP & " WHERE  " _
                & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " _
                & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & DodatniIzbor _
                & " GROUP BY  " _
                & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".MT, " _
                & vTabelaP & ".Objekat, " _
                & vTabelaP & ".KontoT, " _
                & vTabelaP & ".Proknjizen  "

            End If

            If TipK = 6 Then
                ' Uses Vp and VD with no join; the column order matches TipK 0 and 1, so the width
                ' settings below apply to it as well.
                strSQL = "SELECT " & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".Vp, " _
                & vTabelaP & ".VD, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen  FROM " _
                & vTabelaP & " WHERE " _
                & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " _
                & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & DodatniIzbor _
                & " GROUP BY  " _
                & vTabelaP & ".BrojDokumenta, " _
                & vTabelaP & ".Vp, " _
                & vTabelaP & ".VD, " _
                & vTabelaP & ".DatDokumenta, " _
                & vTabelaP & ".Proknjizen "
            End If

            ' BrojRedovaW is set as a side effect of CitajTabelu and is copied here because the
            ' grid is enabled based on it further down.
            CitajTabelu(myTable10, strSQL, " ")
            BrojRedova = BrojRedovaW
            DataGridView1.RowHeadersVisible = False
            DataGridView1.DataSource = myTable10

            ' Each Sort call replaces the previous sort order, so the grid ends up sorted by
            ' column 0 (document number) in descending order.
            DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
            DataGridView1.AllowUserToAddRows = False
            Dim i As Integer = DataGridView1.RowCount
            ' Widths assume the layout of document number, code, name, date; column 3 holds
            ' DatDokumenta and is shown as day/month/year.
            If TipK = 0 Or TipK = 1 Or TipK = 6 Then
                DataGridView1.Columns(0).Width = 90
                DataGridView1.Columns(1).Width = 90
                DataGridView1.Columns(2).Width = 300
                DataGridView1.Columns(3).DefaultCellStyle.Format = "dd/MM/yyyy"

            End If
            ' Column formats for a five-column numeric layout, with three amount columns shown
            ' with thousands separators and two decimals.
            If TipK = 2 Then
                DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                DataGridView1.Columns(0).Width = 40
                DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                DataGridView1.Columns(1).Width = 50
                DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                DataGridView1.Columns(2).DefaultCellStyle.Format = "#,##0.00"
                DataGridView1.Columns(2).Width = 170
                DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                DataGridView1.Columns(3).DefaultCellStyle.Format = "#,##0.00"
                DataGridView1.Columns(3).Width = 170
                DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                DataGridView1.Columns(4).DefaultCellStyle.Format = "#,##0.00"
                DataGridView1.Columns(4).Width = 170
            End If

            DataGridView1.Refresh()
            ' An empty result disables the grid so no document can be selected from it.
            If BrojRedova > 0 Then
                DataGridView1.Enabled = True
            Else
                DataGridView1.Enabled = False
            End If
        End If
        ' Stored even when nothing was rebuilt; a later call with the same filter and a locked
        ' ComboBox1 then returns without querying.
        DodatniIzborP = DodatniIzbor

    End Sub

    Private Sub frmGkKontiranje_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before Dispose while the form object is still usable.
        CloseMinForma(Me)
        Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' The object can be changed only while ComboBox1 is enabled, i.e. before PrikaziGrid has
        ' locked the document kind.
        If ComboBox1.Enabled = True Then
            frmMatPromObj.ShowDialog()
            ' The title is rebuilt from the shared object code and name after the modal dialog
            ' returns.
            Me.Text = "KONTIRANJE                      Objekat :    " _
            & Val(CStr(vlngSIFRA_RAC)) & "       " & vstrIME_RAC
            ComboBox1.Focus()
        Else
            MsgBox("Moguce je pre izbora vrste dokumenta")
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A single space as the filter selects all documents; if the previous filter was also a
        ' space and ComboBox1 is locked, PrikaziGrid does not query again.
        DodatniIzbor = " "
        If ComboBox1.Enabled = True Then
            ComboBox1.Focus()
        ElseIf T1.Enabled = True Then
            T1.Focus()
        End If
        PrikaziGrid()

    End Sub
    
    Private Sub Parametri()
        Dim myTable1 As New DataTable
        ' Looks up the RobParametri row whose Posao equals vTabelaP; when no row matches, T1 keeps
        ' its current text.
        strSQL30 = "SELECT * FROM RobParametri WHERE Posao = '" & vTabelaP & "'"
        CitajTabelu1(myTable1, strSQL30, " ")
        If BrojRedovaW1 > 0 Then
            T1.Text = RedW1.Item("VD")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Limits the list to documents whose Proknjizen flag is False.
        DodatniIzbor = " AND " & vTabelaP & ".Proknjizen = False"
        If ComboBox1.Enabled = True Then
            ComboBox1.Focus()
        ElseIf T1.Enabled = True Then
            T1.Focus()
        End If
        PrikaziGrid()
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' Only the T1 field has a lookup; any other ImePolja value does nothing.
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                ' frmGridF2 reads the shared strSQL and strRedosled, so this overwrites the query
                ' text PrikaziGrid last used.
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                ' T1_Enter runs even when the dialog returned no code, so the field is re-entered
                ' either way.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    ''' <summary>
    ''' Suggests the next order number for a Vd: the highest Nalog already in GkKartica for the firm
    ''' plus one, e.g. 41 gives 42. With no orders MAX returns NULL and the suggestion is 1. The
    ''' result goes both to the T2 control of NazivForme and to PredlozenBroj.
    ''' </summary>
    Public Sub NajveciNalog(ByVal Tabela As String, ByVal Vdn As Long)
        Dim tNajveciNalog As DataTable = New DataTable
        Dim RW As DataRow
        strSQL = "SELECT MAX(Nalog) AS [NajvecaSifra] FROM GkKartica WHERE Firma= " & vlngSIFRA_FIRME & " AND Vd= " & Vdn & ""
        CitajTabelu(tNajveciNalog, strSQL, " ")
        RW = RedW
        If IsDBNull(RW.Item("NajvecaSifra")) Then
            NazivForme.Controls("T2").Text = 1
            PredlozenBroj = 1
        Else
            NazivForme.Controls("T2").Text = RW.Item("NajvecaSifra") + 1
            PredlozenBroj = RW.Item("NajvecaSifra") + 1
        End If
    End Sub


    Private Sub cmdKontiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontiraj.Click
        ' The default button is No, so pressing Enter cancels the run.
        If MsgBox("Da li ste sigurni ?", MsgBoxStyle.Question + _
                                        MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + _
                                        MsgBoxStyle.Critical, "JOS JEDNOM POTVRDITE") = MsgBoxResult.No _
                                        Then
            Exit Sub
        End If
        ' An order with the same firm, Vd and number still present in GkNalog blocks the run and
        ' closes the form.
        strSQL1 = "SELECT Firma, Vd, Nalog FROM GkNalog WHERE Firma= " & vlngSIFRA_FIRME & " AND Vd= " _
             & Val(T1.Text) & " AND Nalog = " & Val(T2.Text)
        CitajTabelu1(myTable1, strSQL1, " ")
        If BrojRedovaW1 <> 0 Then

            MsgBox("Postoji nalog u UNOSU pod istim brojem ! ! ! !", , "PROKNJIZI NALOGE U UNOSU")
            Me.Close()
            Exit Sub
        End If

        ' These buttons stay disabled on the early exits below; only the field being corrected is
        ' enabled and focused.
        cmdKontiraj.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False

        Button5.Enabled = False

        If Val(T1.Text) = 0 Then
            T1.Enabled = True
            T1_Enter(T1, e)
            Exit Sub
        End If
        If Val(T2.Text) = 0 Then
            T2.Enabled = True
            T1_Enter(T2, e)
            Exit Sub
        End If
        ' The date is assembled in T4/T3/T5 order and must pass IsDate under the current culture;
        ' on failure focus goes to T3.
        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text

        If IsDate(DatKal1) = False Then
            T3.Enabled = True
            T1_Enter(T3, e)
            Exit Sub
        End If

        If Val(T6.Text) = 0 Then
            T6.Enabled = True
            T1_Enter(T6, e)
            Exit Sub
        End If
        If Val(T7.Text) = 0 Then
            T7.Enabled = True
            T1_Enter(T7, e)
            Exit Sub
        End If
        ' The document range needs T6 <= T7 and both non-zero, e.g. 10 to 5 is rejected and focus
        ' returns to T7.
        If Val(T7.Text) < Val(T6.Text) Then
            T7.Enabled = True
            T1_Enter(T7, e)
            Exit Sub
        End If
        ' The four work tables are emptied before every run so lines from an earlier run are not
        ' mixed in.
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "DELETE * FROM GkNalogPomKon "
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "DELETE * FROM GkKontiranje1"
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "DELETE * FROM GkKontiranje2"
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "DELETE * FROM GkKontiranje"
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()

        ' Exactly one routine runs for Izbor values 1 to 16; any other value writes nothing after
        ' the tables are cleared.
        If Izbor = 1 Then RobKalv()
        If Izbor = 2 Then RobFak()
        If Izbor = 3 Then RobIRac()
        If Izbor = 4 Then RobNive()
        If Izbor = 5 Then RobMedj()
        If Izbor = 6 Then RobFakUsluga()
        If Izbor = 7 Then RobAvans()
        If Izbor = 8 Then RobAvansUsluga()
        If Izbor = 9 Then RobTros()
        If Izbor = 10 Then RobKalM()
        If Izbor = 11 Then RobNiveM()
        If Izbor = 12 Then RobPazarProd()
        If Izbor = 13 Then RobPrijemnice()
        If Izbor = 14 Then RobTrebovanja()
        If Izbor = 15 Then RobIZP()
        If Izbor = 16 Then RobKirFak()

    End Sub

    ''' <summary>
    ''' Builds one order line from the template row RedWc; x selects the column suffix, so x = 0
    ''' reads KontoDug and x = 2 reads KontoDug2. Amounts come in through IznosN and IznosNDrugi,
    ''' which the caller sets.
    ''' </summary>
    Private Sub NapraviStavku(ByVal x As Integer)
        KontoN = ""
        ObjekatN = ""
        OpisN = ""
        Indeksw = x
        If x = 0 Then Indeksw = ""

        NazivPolja = "PlusMinus" & Indeksw
        PlusMinus = RedWc.Item(NazivPolja)
        NazivPolja = "KontoDug" & Indeksw
        KontoDug = RedWc.Item(NazivPolja)
        NazivPolja = "KontoPot" & Indeksw
        KontoPot = RedWc.Item(NazivPolja)
        NazivPolja = "Objekat" & Indeksw
        Objekat = RedWc.Item(NazivPolja)
        NazivPolja = "Konstanta" & Indeksw
        Konstanta = RedWc.Item(NazivPolja)

        ' The sign is flipped on the shared IznosN itself, so the caller sees the negated value
        ' after the call.
        If PlusMinus = "-" Then
            IznosN = -IznosN
        End If

        ' A debit account puts IznosN on the debit side and IznosNDrugi on the credit side. If
        ' both accounts are filled, the credit block below runs last and wins. A one-character
        ' account is replaced by Kontow.
        If Len(KontoDug) <> 0 Then
            KontoN = KontoDug
            If Len(KontoN) = 1 Then
                KontoN = Kontow
            End If
            DugN = IznosN
            PotN = IznosNDrugi
        End If
        If Len(KontoPot) <> 0 Then
            KontoN = KontoPot
            If Len(KontoN) = 1 Then
                KontoN = Kontow
            End If
            PotN = IznosN
            DugN = IznosNDrugi
        End If

        If KontoN <> "" Then

            ' For the main column with an analytic code, KontoCit runs only when the account
            ' differs from the last one looked up in KontoNw, so repeated lines on one account
            ' skip the lookup.
            If x = 0 And SifAnalN <> 0 Then
                If KontoN <> KontoNw Then
                    strSifra_cit = KontoN
                    KontoCit()
                    KontoNw = KontoN
                End If
            End If

            ' The analytic code is kept only when vIndAnal is 1 at this point.
            If vIndAnal <> 1 Then
                SifAnalN = 0
            End If
        End If

        ' "DA" puts Magacinw into the Pkonto column, while "SA" appends it to the account text
        ' instead, e.g. "1320" and "5" give "13205".
        If Objekat = "DA" Or Objekat = "da" Then
            ObjekatN = Magacinw
        End If
        If Objekat = "SA" Or Objekat = "sa" Then
            KontoN = KontoN & Magacinw
        End If
        ' The description defaults to the document range from T6 and T7; Konstanta "A" replaces it
        ' with the original document number.
        OpisN = "Dok. od : " & Val(T6.Text) & " do : " & Val(T7.Text)
        If Konstanta = "A" Or Konstanta = "a" Then
            OpisN = "Rac. " & BrDokNOrginal
        End If
        ' Lines with a zero amount, or with an account whose Val is not positive (empty or
        ' non-numeric), are skipped and do not consume an RB number.
        If IznosN <> 0 Then
            If Val(KontoN) > 0 Then
                Red1 = myTable1.NewRow
                ' RB is incremented only for lines actually written, so line numbers within the
                ' order stay consecutive.
                RB = RB + 1
                With Red1
                    .Item("Firma") = vlngSIFRA_FIRME
                    .Item("Vd") = Val(T1.Text)
                    .Item("Nalog") = Val(T2.Text)
                    .Item("RB") = RB
                    .Item("DatumNal") = DateValue(DatKal1)
                    .Item("Indikator") = Izbor
                    .Item("Datum") = Now
                    .Item("Korisnik") = vstrKORISNIK
                    .Item("Konto") = KontoN
                    .Item("Pkonto") = ObjekatN
                    .Item("Opis") = OpisN
                    .Item("Dug") = DugN
                    .Item("Pot") = PotN
                    .Item("SifAnal") = SifAnalN
                    .Item("DatumDok") = DatumDokN
                    .Item("BrDok") = BrDokNOrginal
                    ' DatumValN equal to DateValue("01/01/01") is stored as NULL instead of as a
                    ' date.
                    If DatumValN = (DateValue("01/01/01")) Then
                        .Item("DatumVal") = DBNull.Value
                    Else
                        .Item("DatumVal") = DatumValN
                    End If
                    .Item("ProtuStav") = " "
                    .Item("SifVal") = 0
                    .Item("ValDug") = 0
                    .Item("ValPot") = 0
                    .Item("Kurs") = 0

                End With
                myTable1.Rows.Add(Red1)
                ' Each line is sent to the database through myAdapter1 as soon as it is added, and
                ' BiloStavki records that at least one line was written.
                myAdapter1.Update(myTable1)
                BiloStavki = True
            End If
        End If
    End Sub

End Class
