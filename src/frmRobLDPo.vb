''' <summary>
''' Copies one stock document from the RobLDPU table for the current firm and warehouse into the
''' next document number under a new date. The closing quantity of each row becomes the opening
''' quantity of the copy. The user picks the source number in T1 and confirms the day, month and
''' year in T2 to T4, and only then does cmdObradi become enabled. cmdObradi writes the copied rows
''' through myAdapter1 and can then merge that date's purchases from RobKalM into the new document.
''' The key handler and cmdObradi share the form fields myTable, myTable1, BDok and DatKal1, so the
''' Enter sequence must run before processing.
''' </summary>
Public Class frmRobLDPo
    ''' <summary>
    ''' Date text built as month/day/year from T3, T2 and T4; it is checked with IsDate and embedded
    ''' as a # literal in the RobKalM query.
    ''' </summary>
    Dim DatKal1 As String
    ''' <summary>
    ''' Rows of the target document BDok; its schema comes from the lookup query, and new rows are
    ''' added to it and saved through myAdapter1.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Rows of the source document picked in T1, ordered by RB; later reused for the RobKalM
    ''' purchases.
    ''' </summary>
    Dim myTable As New DataTable
    Dim myTableM As New DataTable
    Dim Red1 As DataRow
    Dim Red As DataRow
    Dim broj As Int32
    Dim BrojRedova As Int32
    ''' <summary>
    ''' Number of the document being created, always the source number plus one.
    ''' </summary>
    Dim BDok As Int32
    Dim tx As String
    Dim strSQL As String
    Dim sSQL As String
    Dim ima As Int32
    ''' <summary>
    ''' Vp and Vd taken from the last copied row, so purchase rows added later carry the same
    ''' values.
    ''' </summary>
    Dim vpP As Single
    Dim vdD As Single
    Dim ZalNaKrajDan As Single
    ''' <summary>
    ''' Stays 0 until the first activation, so the default date fields are set once and are not
    ''' reset on later re-activations.
    ''' </summary>
    Dim PrviPut As Int32
    Private Sub frmRobLDPo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus starts on T1 because the Activated handler focuses vintIndexTB.
        vintIndexTB = T1
        ' The highest existing document number for this firm and warehouse is offered as the
        ' default source; an empty table returns DBNull.
        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM RobLDPU WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC
        CitajTabelu(myTable1, strSQL, " ")
        Red1 = RedW
        If IsDBNull(Red1("NajvecaSifra")) Then
            ' cmdObradi stays disabled in both branches; only a valid date entered in T4 enables
            ' it.
            cmdObradi.Enabled = False
            cmdKraj.Focus()
        Else
            T1.Text = Red1("NajvecaSifra")
            cmdObradi.Enabled = False
        End If
    End Sub
    Private Sub frmRobLDPo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        If PrviPut = 0 Then
            ' Day and month defaults of 1 are placeholders until T1's Enter fills the date from
            ' the source document.
            T2.Text = 1
            T3.Text = 1
            T4.Text = vlngGODINA
            PrviPut = 1
        End If
        vintIndexTB.Focus()
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 is parsed with Val, so non-numeric text becomes 0, which normally
                        ' finds no document.
                        strSQL = "SELECT * FROM RobLDPU WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & CInt(Val(T1.Text)) & " ORDER BY RB"
                        CitajTabelu(myTable, strSQL, " ")
                        If BrojRedovaW < 1 Then
                            BackColor = Color.Red
                            MsgBox("Ne postoji zadati broj dokumenta", MsgBoxStyle.Information, "Upozorenje")
                        Else
                            ' The copy always goes to the next number, and the check below refuses
                            ' to overwrite an existing document.
                            BDok = Val(T1.Text) + 1
                            sSQL = "SELECT * FROM RobLDPU WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & BDok & " ORDER BY RB"
                            ' This query fills myTable1 with the target document's rows; when it
                            ' is empty, it still gives the row schema that cmdObradi adds to.
                            CitajTabelu1(myTable1, sSQL, " ")
                            If BrojRedovaW1 > 0 Then
                                BackColor = Color.Red
                                tx = "Vec Postoji  broj dokumenta  " & BDok
                                MsgBox(tx, MsgBoxStyle.Information, "Upozorenje")
                            Else
                                Dim datum As Date
                                ' The proposed date is the source document's date plus one day, so
                                ' a document on the last day of a month rolls into the next
                                ' month's day 1.
                                datum = RedW("DatDokumenta")
                                datum = datum.AddDays(1)
                                T2.Text = DateAndTime.Day(datum)
                                T3.Text = Month(datum)
                                ' The year is shown in two digits, so a year in the 2000s loses
                                ' its century here and DatKal1 is later built from that short
                                ' form.
                                T4.Text = Year(datum) - 2000
                                Skok(StojiNaTB)
                            End If
                        End If
                    Case "T2"
                        ' Out-of-range input leaves focus in the field with no message; the user
                        ' must correct it and press Enter again.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' Month comes first, matching the # date literal used in the RobKalM
                        ' query.
                        DatKal1 = T3.Text + "/" + T2.Text + "/" + T4.Text
                        If Not IsDate(DatKal1) Then
                            Exit Sub
                        Else
                            ' Future dates are refused silently; locking T4 afterwards freezes the
                            ' chosen date before processing.
                            If DateValue(DatKal1) > Today Then
                                Exit Sub
                            Else
                                T4.Enabled = False
                                cmdObradi.Enabled = True
                                cmdObradi.Focus()
                            End If
                        End If
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        ' Escape in any other field steps back via Nazad, while Escape in T1
                        ' closes the form.
                        If Not ImePolja = "T1" Then Nazad(StojiNaTB)
                End Select
        End Select
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobLDPo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        Dim Usao As Int32
        Dim BrRed As Int32
        DatKal1 = T3.Text + "/" + T2.Text + "/" + T4.Text
        ' The date is checked again because T2 and T3 remain editable after T4 is locked.
        If Not IsDate(DatKal1) Then T2.Focus() : Exit Sub
        ' Disabling first prevents a second click from writing the same document number twice.
        cmdObradi.Enabled = False
        ' BrojRedovaW still holds the row count of the source lookup made on T1's Enter, so each
        ' source row is copied once.
        For i As Int32 = 0 To BrojRedovaW - 1
            RedW = myTable.Rows(i)
            RedW1 = myTable1.NewRow
            With RedW1
                .Item("Firma") = RedW("Firma")
                .Item("Magacin") = RedW("Magacin")
                .Item("BrojDokumenta") = BDok
                ' RB is renumbered from 1 in source order, so the copy's numbering has no gaps
                ' even if the source had any.
                .Item("RB") = i + 1
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = RedW("BrojDokDrugi")
                .Item("Konto") = RedW("Konto")
                .Item("Vd") = RedW("Vd")
                ' Nalog receives the month number typed in T3.
                .Item("Nalog") = Val(T3.Text)
                .Item("Vp") = RedW("Vp")
                .Item("SifArtikla") = RedW("SifArtikla")
                .Item("Sifarnik") = RedW("Sifarnik")
                ' Closing stock carries over as opening stock, and purchases, usage and values
                ' restart at zero. A row closing at 10 starts the new document at 10 carried over
                ' and 10 closing.
                .Item("PrenKolicina") = RedW("ZalNaKrajDan")
                .Item("NabKolicina") = 0
                .Item("ZalNaKrajDan") = RedW("ZalNaKrajDan")
                .Item("UtroKolicina") = 0
                .Item("MalopCena") = RedW("MalopCena")
                .Item("OstPrometPice") = 0
                .Item("OstPrometHrana") = 0
                .Item("TB") = RedW("TB")
                .Item("ProVrednostNab") = 0
                .Item("SifraPoreza1") = RedW("SifraPoreza1")
                .Item("PPor1") = RedW("PPor1")
                .Item("PPor1Iznos") = 0
                .Item("SifraPoreza2") = 0
                .Item("PPor2") = 0
                .Item("PPor2Iznos") = 0
                .Item("SifraPoreza3") = 0
                .Item("PPor3") = 0
                .Item("PPor3Iznos") = 0
                .Item("SifraPoreza4") = 0
                .Item("PPor4") = 0
                .Item("PPor4Iznos") = 0
                .Item("DatumS") = Now()
                .Item("Korisnik") = vstrKORISNIK
                .Item("NazivTabele") = RedW("NazivTabele")
            End With
            myTable1.Rows.Add(RedW1)
            ' Saving after each row writes the rows one at a time.
            myAdapter1.Update(myTable1)
        Next i
        ' This reads RedW1 before it is reassigned, so it gets the last copied row's values.
        vpP = RedW1("Vp")
        vdD = RedW1("Vd")
        RedW1 = myTable1.Rows(0)
        Label3.Text = "    Z A V R S E N    P R E N O S"
        PictureBox1.Visible = True
        If MsgBox("Zelite li prenos iz kalkulacija na malo ?", vbYesNo, "") = vbYes Then
            ' Appended purchase rows are numbered after the copied ones. With 12 copied rows, the
            ' first new article gets RB 13.
            BrRed = BrojRedovaW
            sSQL = "SELECT * FROM RobLDPU WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & BDok & ""
            ' The new document is reloaded so the merge works on the rows just saved.
            CitajTabelu1(myTable1, sSQL, " ")
            BrojRedovaW1 = myTable1.Rows.Count
            strSQL = "SELECT * FROM RobKalM WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND DatDokumenta = #" & DatKal1 & "#"
            CitajTabelu(myTable, strSQL, " ")
            If BrojRedovaW < 1 Then
                MsgBox("Nije bilo nabavki", MsgBoxStyle.Information, "Upozorenje")
            Else
                For i As Int32 = 0 To BrojRedovaW - 1
                    RedW = myTable.Rows(i)
                    ima = 0
                    For j As Int32 = 0 To BrojRedovaW1 - 1
                        RedW1 = myTable1.Rows(j)
                        ' Article codes are compared as strings, so numeric and text codes match
                        ' when their text is the same.
                        If CStr(RedW1("SifArtikla")) = CStr(RedW("SifArtikla")) Then
                            RedW1("NabKolicina") = RedW1("NabKolicina") + RedW("Kolicina")
                            RedW1("ZalNaKrajDan") = RedW1("ZalNaKrajDan") + RedW("Kolicina")
                            RedW1("MalopCena") = RedW("VPCena")
                            ' Each purchase adds its quantity to both purchased and closing stock,
                            ' and the price is replaced by the latest VPCena. A row with 10
                            ' closing that receives 5 at price 2 ends with 5 purchased, 15 closing
                            ' and a value of 10; a further 3 at price 4 gives 8 purchased, 18
                            ' closing and a value of 32.
                            RedW1("ProVrednostNab") = RedW1("NabKolicina") * RedW1("MalopCena")
                            ima = 1
                            Exit For
                        End If
                    Next j
                    ' An article that is not yet in the document gets a new row with zero opening
                    ' stock, where closing equals the purchased quantity.
                    If ima = 0 Then
                        RedW1 = myTable1.NewRow
                        RedW1("Firma") = RedW("Firma")
                        BrRed = BrRed + 1
                        RedW1("RB") = BrRed
                        RedW1("Magacin") = RedW("Magacin")
                        RedW1("BrojDokumenta") = BDok
                        RedW1("Konto") = RedW("Konto")
                        ' This date equals DatKal1 because the purchase query filters on it.
                        RedW1("DatDokumenta") = RedW("DatDokumenta")
                        RedW1("Vd") = vdD
                        RedW1("Vp") = vpP
                        RedW1("Nalog") = Val(T3.Text)
                        RedW1("SifArtikla") = RedW("SifArtikla")
                        RedW1("Sifarnik") = RedW("Sifarnik")
                        RedW1("NabKolicina") = RedW("Kolicina")
                        RedW1("MalopCena") = RedW("VPCena")
                        RedW1("TB") = RedW("TB")
                        RedW1("SifraPoreza1") = RedW("SifraPoreza1")
                        RedW1("PPor1") = RedW("PPor1")             ' porez
                        RedW1("PPor1Iznos") = 0
                        RedW1("SifraPoreza2") = 0
                        RedW1("PPor2") = 0             ' porez
                        RedW1("PPor2Iznos") = 0
                        RedW1("SifraPoreza3") = 0
                        RedW1("PPor3") = 0             ' porez
                        RedW1("PPor3Iznos") = 0
                        RedW1("SifraPoreza4") = 0
                        RedW1("PPor4") = 0             ' porez
                        RedW1("PPor4Iznos") = 0
                        RedW1("PrenKolicina") = 0
                        RedW1("ZalNaKrajDan") = RedW("Kolicina")
                        RedW1("UtroKolicina") = 0
                        RedW1("OstPrometPice") = 0
                        RedW1("OstPrometHrana") = 0
                        RedW1("ProVrednostNab") = RedW("Kolicina") * RedW("VPCena")
                        RedW1("DatumS") = Now()
                        RedW1("Korisnik") = vstrKORISNIK
                        RedW1("NazivTabele") = RedW("NazivTabele")
                        myTable1.Rows.Add(RedW1)
                    End If
                    myAdapter1.Update(myTable1)
                    ' The count is refreshed so a later purchase of the same article matches the
                    ' row just added instead of creating a duplicate.
                    BrojRedovaW1 = myTable1.Rows.Count
                Next i
                Me.BackColor = Color.Green
                Label3.Text = "  UPISANE NABAVKE "
                PictureBox1.Visible = True
            End If
        Else
            Label3.Text = " NISU  UPISANE NABAVKE "
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize is passed to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
