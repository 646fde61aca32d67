Public Class frmGkVeze
    ''' <summary>
    ''' Holds the rows read by the last PrikaziZapis query. UpisiZapis adds to it or edits it, and
    ''' BrisiZapis deletes its first row, so the table must already have been filled by CitajTabelu
    ''' before either runs.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True only while PrikaziZapis has found a matching row. UpisiZapis uses it to choose between
    ''' update and insert, and F11 uses it to allow a delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmGkVeze_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmGkVeze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vTabelaP = "GkVeze"
    End Sub

    ''' <summary>
    ''' Shared by all four boxes. Enter moves through T1 to T4 in turn; Enter on T4 saves, clears
    ''' the form and returns to T1.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown
        StojiNaTB = CType(sender, TextBox) : ImePolja = StojiNaTB.Name
        Select Case e.KeyCode ' Keycode property gives u the  Keys 
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 must be non-empty and at most 5 characters long: "123456" keeps the
                        ' focus in T1.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then StojiNaTB.Focus() Else Skok(StojiNaTB)
                    Case "T2"   ' Konto
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() Else Skok(StojiNaTB)
                    Case "T3"   ' Partnerski konto
                        ' The lookup happens on leaving T3 because T1, T2 and T3 together form the
                        ' search key, so T4 then shows the stored Opis or stays blank.
                        PrikaziZapis(StojiNaTB.Text) : Skok(StojiNaTB)
                    Case "T4"
                        T4.Enabled = False : T1.Enabled = True : T1.Focus()
                        ' UpisiZapis reads the text boxes and vbooZapisPostoji, so it must run
                        ' before BrisiFormu clears them and the flag is reset.
                        UpisiZapis()
                        BrisiFormu(0)
                        vbooZapisPostoji = False
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                If ImePolja = "T1" Then Me.Close() Else Nazad(StojiNaTB)
            Case Keys.F1
                If ImePolja >= "T1" And ImePolja <= PosTex Then

                End If
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            ' BrisiZapis leaves the flag True when the user answers No, so the
                            ' form is kept as it is.
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus()
                        Else
                            MsgBox("VEZA ne postoji!", MsgBoxStyle.Information, "Brisanje VEZE")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' This case always matches because ImePolja was just taken from
                    ' StojiNaTB.Name, so F12 closes the form from any box.
                    Case StojiNaTB.Name
                        Me.cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Val turns T1 into a number, so "12a" becomes 12. Quotes in the text fields are doubled
    ''' before they are joined into the SQL. CitajTabelu's results are read back through BrojRedovaW
    ''' and RedW.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarPkon As String)
        gSQL = "SELECT * FROM GkVeze " & _
            "WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & Val(T1.Text) & " AND Konto = '" & Replace(T2.Text, "'", "''") & "' AND Pkon = '" & Replace(vvarPkon, "'", "''") & "'  "
        Call CitajTabelu(myTable1, gSQL, " ") : BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            ' No match: BrisiFormu(3) runs and the record is marked as new, so the next save
            ' inserts it.
            Call BrisiFormu(3)
            vbooZapisPostoji = False
            Exit Sub
        Else
            Red1 = RedW
        End If

        Try
            With Red1
                Me.T1.Text = .Item("Sifra")
                Me.T2.Text = .Item("Konto")
                Me.T3.Text = .Item("Pkon")
                Me.T4.Text = .Item("Opis")
                vbooZapisPostoji = True
            End With
        Catch exc As Exception
            ' Any error while reading a column shows the message and closes the whole form.
            vIspravkaGrid = False
            MessageBox.Show(exc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' An existing row only gets its Opis replaced. A new row takes Firma from vlngSIFRA_FIRME and
    ''' Sifra, Konto and Pkon from T1 to T3.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow()
            Red1.Item("Firma") = vlngSIFRA_FIRME
            ' CInt(Val("007")) stores 7.
            Red1.Item("Sifra") = CInt(Val(T1.Text))
            Red1.Item("Konto") = T2.Text
            Red1.Item("Pkon") = T3.Text & ""
        End If
        With Red1
            .Item("Opis") = T4.Text & ""
        End With
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        ' The change is written back through myAdapter, which must be configured for the GkVeze
        ' table that myTable1 came from.
        myAdapter.Update(myTable1)

    End Sub

    ''' <summary>
    ''' Deletes the first row of the table loaded by PrikaziZapis, but only after the user confirms.
    ''' </summary>
    Private Sub BrisiZapis()

        If vbooZapisPostoji = True Then
            Dim resp As Short
            ' DefaultButton2 makes No the default, so pressing Enter on the prompt does not
            ' delete.
            resp = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje VEZE")
            If resp = MsgBoxResult.No Then Exit Sub
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            vbooZapisPostoji = False
        End If
    End Sub

    ''' <summary>
    ''' Backspace always passes through, and "[" is swallowed in every box. ImePolja comes from the
    ''' latest KeyDown, so when it is "T1" only digits are accepted.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Nothing
        If ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Nothing
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting all text means typing replaces the old value, and the yellow background marks
        ' the active box until Leave resets it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Only T1 is wired to this handler. vintIndexTB takes the previous box before StojiNaTB
    ''' switches to the sender.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox) : ImePolja = StojiNaTB.Name
        Me.TRAZI(e)
    End Sub

    ''' <summary>
    ''' Values are passed to frmGridF2 through shared variables. An empty IzabranaSifra after the
    ''' dialog (nothing chosen) leaves the box unchanged. T3 and T4 have no lookup.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv FROM GkGrupa "
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T2"   ' Konto
                IzabranaSifra = ""
                strRedosled = "Naziv"
                ' Unlike T1, the Konto lookup passes this fixed value instead of the firm code.
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        vTabelaP = "GkVeze"
        ' For firm 3 this gives {GkVeze.Firma}=3, so the report lists only that firm's links.
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & ""
        Dim dokument As New rptGkVeze
        dokument.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        dokument.RecordSelectionFormula = strUslov
        frmStampa.CrystalReportViewer1.DisplayGroupTree = False : frmStampa.CrystalReportViewer1.ReportSource = dokument
        frmStampa.ShowDialog()
        ' The report object is closed and disposed only after the viewer dialog returns.
        dokument.Close()
        dokument.Dispose()
    End Sub


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkVeze_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma runs before Dispose while the form is still usable.
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub
End Class
