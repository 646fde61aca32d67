' Edits the parameter row of the current company in the MatParametri table. It shows twenty
' numeric values, P1 to P20, in boxes T1 to T20, and three text values, T1 to T3, in boxes T21 to
' T23. PrikaziZapis reads the row through CitajTabeluM into myTableM when the form loads.
' UpisiZapis writes the boxes back into that row and saves the table through myAdapterM. The flag
' vbooZapisPostoji links the two: it decides whether a save edits the loaded row or adds a new
' one. Shared key, focus and colour handlers drive navigation and highlighting across all
' twenty-three boxes.
Imports System.Data.SqlClient
Public Class frmMatParametri
    ''' <summary>
    ''' UpisiZapis adds new rows to this same table and passes it to myAdapterM.Update.
    ''' </summary>
    Dim myTableM As New DataTable
    ''' <summary>
    ''' Holds the row being edited: RedWM after a successful read, or a fresh row made by UpisiZapis
    ''' when none exists.
    ''' </summary>
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim vbooZapisPostoji As Boolean  ' 1- postoji 0- novi zapis
    Private Sub frmMatParametri_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The global NazivForme is set to this form on every activation, not only on load.
        NazivForme = Me
    End Sub
    Private Sub frmMatParametri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The company code shown here is the same global value that filters the query in
        ' PrikaziZapis and fills the Firma column of a new row.
        txtSifra.Text = vlngSIFRA_FIRME
        txtFirma.Text = vstrIME_FIRME
        Call PrikaziZapis()
        NazivForme = Me
    End Sub
    Private Sub frmMatParametri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown
        ' StojiNaTB is a shared global, so SkokS and NazadS move focus relative to the box that
        ' raised the key.
        StojiNaTB = CType(sender, TextBox)
        Select Case e.KeyCode
            Case Keys.Enter
                ' T23 is the last box, so Enter there does not move on.
                If StojiNaTB.Name <> "T23" Then SkokS(StojiNaTB)
            Case Keys.Escape
                NazadS(StojiNaTB)

        End Select
    End Sub
    Private Sub PrikaziZapis()
        ' The company code is joined straight into the SQL text.
        gSQL = "SELECT * FROM MatParametri WHERE Firma =" & vlngSIFRA_FIRME
        Call CitajTabeluM(myTableM, gSQL, " ")
        BrojRedova = BrojRedovaWM    ' ako nema zapisa prikazuje prazno , u
        ' With no row, the boxes are cleared and the flag stays False, so the first save inserts a
        ' row.
        If BrojRedova = 0 Then
            Call BrisiFormu(1)
            vbooZapisPostoji = False
        Else 'ako ima bar jedan zapis
            Red1 = RedWM
            Try
                With Red1
                    ' P1 to P20 are converted to String implicitly, and a DBNull there raises an
                    ' exception. The text columns use ToString, which turns DBNull into an empty
                    ' box.
                    T1.Text = .Item("P1")
                    T2.Text = .Item("P2")
                    T3.Text = .Item("P3")
                    T4.Text = .Item("P4")
                    T5.Text = .Item("P5")
                    T6.Text = .Item("P6")
                    T7.Text = .Item("P7")
                    T8.Text = .Item("P8")
                    T9.Text = .Item("P9")
                    T10.Text = .Item("P10")
                    T11.Text = .Item("P11")
                    T12.Text = .Item("P12")
                    T13.Text = .Item("P13")
                    T14.Text = .Item("P14")
                    T15.Text = .Item("P15")
                    T16.Text = .Item("P16")
                    T17.Text = .Item("P17")
                    T18.Text = .Item("P18")
                    T19.Text = .Item("P19")
                    T20.Text = .Item("P20")
                    T21.Text = .Item("T1").ToString()
                    T22.Text = .Item("T2").ToString()
                    T23.Text = .Item("T3").ToString()
                    vbooZapisPostoji = True ' vec postoji zapis,koristi u Upisi za Edit
                End With
            Catch exc As Exception
                ' A failure part-way leaves the earlier boxes filled and vbooZapisPostoji not set
                ' to True.
                vIspravkaGrid = False
                MessageBox.Show(exc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3) : Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel)) ' closed from ShowDialog's loop, as in frmGridDok
            Finally
            End Try
        End If
    End Sub
    Private Sub UpisiZapis()

        ' The Firma key is set before the values, and the row joins the table only after every
        ' value has been assigned.
        If vbooZapisPostoji = False Then
            Red1 = myTableM.NewRow  ' kreira novi i u njega ce upisati nove vrednosti
            Red1("Firma") = vlngSIFRA_FIRME
        End If
        Try
            With Red1
                ' Val reads only the leading number and always uses a period as the decimal sign:
                ' "12.5" saves 12.5, "7x" saves 7, and empty text saves 0.
                .Item("P1") = Val(T1.Text)
                .Item("P2") = Val(T2.Text)
                .Item("P3") = Val(T3.Text)
                .Item("P4") = Val(T4.Text)
                .Item("P5") = Val(T5.Text)
                .Item("P6") = Val(T6.Text)
                .Item("P7") = Val(T7.Text)
                .Item("P8") = Val(T8.Text)
                .Item("P9") = Val(T9.Text)
                .Item("P10") = Val(T10.Text)
                .Item("P11") = Val(T11.Text)
                .Item("P12") = Val(T12.Text)
                .Item("P13") = Val(T13.Text)
                .Item("P14") = Val(T14.Text)
                .Item("P15") = Val(T15.Text)
                .Item("P16") = Val(T16.Text)
                .Item("P17") = Val(T17.Text)
                .Item("P18") = Val(T18.Text)
                .Item("P19") = Val(T19.Text)
                .Item("P20") = Val(T20.Text)

                ' Appending "" guarantees a String even for empty text, so the text columns
                ' receive an empty string.
                .Item("T1") = CStr(T21.Text & "")
                .Item("T2") = CStr(T22.Text & "")
                .Item("T3") = CStr(T23.Text & "")
            End With
            ' The flag turns True after the first insert, so later saves in the same session
            ' update this row instead of adding a duplicate.
            If vbooZapisPostoji = False Then
                myTableM.Rows.Add(Red1)
                vbooZapisPostoji = True
            End If
            ' Update pushes every pending change in myTableM. If any step fails, the form closes
            ' after the message.
            myAdapterM.Update(myTableM)
        Catch exc As Exception
            MessageBox.Show(exc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
    End Sub
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress
        ' Backspace always passes, so filtered boxes can still be edited.
        If e.KeyChar = vbBack Then Exit Sub
        ' Setting KeyChar to Chr(0) swallows the keystroke.
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        ' The digit filter is keyed on the name of the sending box. T20 to T23 are not wired to this
        ' handler, so their text is never filtered here.
        Dim ImePolja As String = CType(sender, TextBox).Name
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" _
            Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" _
            Or ImePolja = "T10" Or ImePolja = "T11" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" _
            Or ImePolja = "T15" Or ImePolja = "T16" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T19" _
            Then
            ' Only minus, period and digits pass. Their position is not checked, so Val decides
            ' the saved number.
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter
        StojiNaTB = CType(sender, TextBox)
        ' The whole text is selected so that typing replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave
        ' This relies on StojiNaTB having been set by the Enter handler rather than on sender.
        StojiNaTB.BackColor = System.Drawing.Color.White
    End Sub
    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmMatParametri_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma receives the form before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub cmdUnesi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnesi.Click
        ' Values are saved only by this button; closing the form writes nothing.
        Call UpisiZapis()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' MinMaxForma runs on every resize of the form.
        MinMaxForma(Me)
    End Sub
End Class
