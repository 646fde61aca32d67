''' <summary>
''' Lists each cash desk in GkBlagajna for the current firm with its latest document date, and
''' deletes a desk's records for the date shown. Prikaz loads the grid and enables the grid and the
''' delete button only when rows exist. It runs on each activation and after a delete. Clicking a
''' row or pressing Enter on it puts the row's desk code in the shared IzabranaSifra. The delete
''' button instead uses the row held in Ee, which CellEnter updates.
''' </summary>
Public Class frmGkBlaLista
    ''' <summary>
    ''' Row count from the last load, copied from BrojRedovaW after CitajTabelu; it decides whether
    ''' the grid and delete button are enabled.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim myTable10 As New DataTable
    Dim Tip1 As New ToolTip
    Dim vDatum As Date
    ''' <summary>
    ''' Row where Enter was pressed, or -1 when none is pending; KeyDown sets it and KeyUp reads and
    ''' resets it.
    ''' </summary>
    Dim RedEnter As Integer = -1

    Private Sub frmGkBlaLista_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Tip1.SetToolTip(DataGridView1, "strSQL")
        ' Reloading on every activation refreshes the list each time the form regains focus.
        Prikaz()


        cmdKraj.Focus()

    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' The delete button reads RowIndex from this, so a delete targets the row of the most
        ' recently entered cell.
        Ee = e

    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick


        inde = 0

        inde = e.RowIndex
        ' Clicks on the column header give a RowIndex of -1.
        If inde < 0 Then
            Exit Sub
        End If

        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifra = SadrzajCelije
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCell IsNot Nothing Then
            RedEnter = DataGridView1.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            inde = 0

            ' By KeyUp the Enter key may have moved the current cell down a row, so the row
            ' recorded at KeyDown is the row where Enter was pressed.
            inde = RedEnter
            RedEnter = -1
            If inde < 0 Then
                Exit Sub
            End If


            SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifra = SadrzajCelije
        End If
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Dim Odgovor As Integer

        inde = 0

        ' The row comes from the last CellEnter, not from the last click or Enter.
        inde = Ee.RowIndex
        If inde < 0 Then
            Exit Sub
        End If

        vSifBlag = DataGridView1.Rows(inde).Cells(0).Value
        vDatum = DataGridView1.Rows(inde).Cells(1).Value


        Odgovor = MsgBox("Da li zelite brisanje blagajne " & vSifBlag & " datuma  " & Format(vDatum, "dd MM yy"), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje blagajne")
        If Odgovor = vbNo Then Exit Sub

        ' The ? placeholders are positional, so parameters are added in the order Firma, Sifra,
        ' DatDokumenta. Only records on the exact date shown, the desk's latest, are removed.
        strSQL = "DELETE * FROM GkBlagajna WHERE Firma = ? AND Sifra = ? AND DatDokumenta = ?"
        mySelectComand.CommandText = strSQL
        mySelectComand.Connection = cnADONet1
        mySelectComand.Parameters.Clear()
        mySelectComand.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
        mySelectComand.Parameters.AddWithValue("?", vSifBlag)
        mySelectComand.Parameters.AddWithValue("?", vDatum)
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.Parameters.Clear()

        ' After the reload the desk shows its next latest date, or drops out if no records remain.
        Prikaz()

    End Sub

    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkBlaLista_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()

    End Sub
    Private Sub Prikaz()
        ' Grouping by Sifra gives one row per desk. A desk with documents on two dates shows only
        ' the later date.
        strSQL = "SELECT Sifra, MAX(DatDokumenta) AS Datum " _
                & "FROM GkBlagajna WHERE Firma = " & Val(vlngSIFRA_FIRME) & " GROUP BY  Sifra"

        CitajTabelu(myTable10, strSQL, " ")
        BrojRedova = BrojRedovaW


        DataGridView1.RowHeadersVisible = False
        DataGridView1.DataSource = myTable10

        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        DataGridView1.Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"


        DataGridView1.AllowUserToAddRows = False

        DataGridView1.Refresh()

        ' With no records for the firm, both controls are disabled.
        If BrojRedova > 0 Then
            DataGridView1.Enabled = True
            cmdBrisi.Enabled = True
        Else
            DataGridView1.Enabled = False
            cmdBrisi.Enabled = False
        End If

    End Sub

    Private Sub frmGkBlaLista_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
