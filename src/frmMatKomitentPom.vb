''' <summary>
''' Edits a free-text note for one partner, whose code is read from the T1 box of frmMatKomitent.
''' Load first checks that the code exists in MatKomitent and cancels the dialog if it does not. It
''' then loads the matching MatKomitentPom row, shows its Napomena in RTB1, and records in
''' vbooZapisPostoji whether that row already exists. UpisiZapis inserts or updates the row through
''' myAdapterM. It runs on Escape and again on FormClosed, so closing the form always tries to save
''' the note.
''' </summary>
Public Class frmMatKomitentPom
    Dim Sifra As Long

    Dim myTableM As New DataTable
    Dim myTableC As New DataTable
    Dim Red As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim vbooZapisPostoji As Boolean
    Private Sub RTB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTB1.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape

                UpisiZapis()
                Close()
        End Select
    End Sub


    Private Sub frmMatKomitentPom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Val gives 0 for non-numeric text, so such text finds no partner and the dialog is
        ' cancelled.
        Sifra = Val(frmMatKomitent.T1.Text)

        gSQL = "SELECT * FROM MatKomitent WHERE Sifra = " & Sifra & ""
        CitajTabeluC(myTableC, gSQL, " ")
        BrojRedova = BrojRedovaWc
        ' DialogResult is set through BeginInvoke so Load can finish before the dialog closes.
        ' myTableC stays empty, so FormClosed then skips the save.
        If BrojRedova = 0 Then Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel)) : Exit Sub ' closed from ShowDialog's loop, as in frmGridDok


        gSQL = "SELECT * FROM MatKomitentPom WHERE Sifra = " & Sifra & ""
        CitajTabeluM(myTableM, gSQL, " ") 'puni se tabela
        BrojRedova = BrojRedovaWM

        If BrojRedova = 0 Then
            vbooZapisPostoji = False
            ' This Red is not used for saving, because UpisiZapis builds a new row while
            ' vbooZapisPostoji is False.
            Red = RedWM
        Else
            Red = RedWM
            Try
                With Red
                    ' A null Napomena cannot convert to text. It falls into the Catch, which
                    ' cancels the dialog.
                    RTB1.Text = ![Napomena]
                End With
                vbooZapisPostoji = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel)) ' closed from ShowDialog's loop, as in frmGridDok
            Finally
                ' Puts the caret after the existing text so typing appends to it.
                RTB1.Select(Len(RTB1.Text), Len(RTB1.Text))
            End Try
        End If
    End Sub
    Private Sub UpisiZapis()
        ' A new row carries only the partner code until the note is copied into it.
        If vbooZapisPostoji = False Then
            Red = myTableM.NewRow
            Red("Sifra") = Sifra
        End If
        Try
            With Red
                ![Napomena] = RTB1.Text & ""

            End With
            If vbooZapisPostoji = False Then
                myTableM.Rows.Add(Red)
            End If
            ' After a successful Update the flag becomes True, so a second call (Escape followed
            ' by FormClosed) changes the same row instead of adding a duplicate.
            myAdapterM.Update(myTableM)
            vbooZapisPostoji = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Close()
        Finally
        End Try
    End Sub

    Private Sub frmMatKomitentPom_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing by any route saves the note, for a partner that is saved.
        If myTableC.Rows.Count > 0 Then UpisiZapis()
        CloseMinForma(Me)
        Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
