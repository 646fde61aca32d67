''' <summary>
''' Edits the customs figures of one document, held in the RobKalVCarina table, through the text
''' boxes T1 to T8 and the shared Carina object. With Carina.Indikator 1 the load reads the matching
''' row into the boxes. Enter on T8 copies the boxes into Carina and, only for Indikator 1, inserts
''' or updates the row. vbooPostoji and RedWM carry the result of the read into Pisi and
''' cmdBrisi_Click. Enter, Escape and F12 in any box move forward, move back or close the form.
''' </summary>
Public Class frmRobCarina
    ''' <summary>
    ''' Holds the rows read by Citaj; Pisi adds new rows to it and myAdapterM writes its changes
    ''' back.
    ''' </summary>
    Dim MyTableM As New DataTable
    Dim sSql As String
    Dim RedM As DataRow
    ''' <summary>
    ''' True only after Citaj found a row, so Pisi edits that row in place instead of adding a new
    ''' one.
    ''' </summary>
    Dim vbooPostoji As Boolean

    Private Sub frmRobCarina_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmRobCarina_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vbooPostoji = False
        ' Any Indikator but 1 disables delete. Indikator 1 loads the saved row for this document.
        If Carina.Indikator <> 1 Then cmdBrisi.Enabled = False
        If Carina.Indikator = 1 Then Citaj()

    End Sub

    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T2.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T1.KeyDown
        'Od bilo kojeg polja koje stoji na definisanu temu pozivamo imePolja da bi znali od koga je doslo
        'To radimo da bi isla dole po temi.
        StojiNaTB = sender
        ' ImePolja picks the action: Enter on T8 saves, Enter elsewhere moves on through Skok,
        ' Escape on T1 closes, and Escape elsewhere goes back through Nazad.
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T8"
                        ' Values go into Carina first, so Carina holds them even when Indikator is
                        ' not 1 and nothing is written.
                        Carina.JCI = T1.Text.ToString
                        Carina.OsnovicaPdvVisa = Val(Replace(T2.Text, ",", "."))
                        Carina.PdvVisa = Val(Replace(T3.Text, ",", "."))
                        Carina.OsnovicaPdvNiza = Val(Replace(T4.Text, ",", "."))
                        Carina.PdvNiza = Val(Replace(T5.Text, ",", "."))
                        Carina.Carina = Val(Replace(T6.Text, ",", "."))
                        Carina.Ostalo = Val(Replace(T7.Text, ",", "."))
                        Carina.Rezarva = Val(Replace(T8.Text, ",", "."))
                        If Carina.Indikator = 1 Then Pisi()
                        Me.Close()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)

                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' This case compares ImePolja with the name it was just set from, so it always
                    ' matches and F12 closes the form from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select

        End Select

    End Sub
    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T3.Enter, T2.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter, T1.Enter
        '' Setuje na koje se polje stoji.  
        StojiNaTB = sender

        'Selektuje sadrzaj u polju
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T3.Leave, T2.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave, T1.Leave
        ' Clears the yellow highlight set on entry; vintIndexTB keeps the box just left.
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub Citaj()
        ' Single quotes in NazivTabele are doubled so the name stays inside its literal, so a'b
        ' becomes 'a''b'. The numeric keys are joined in unchanged.
        sSql = "SELECT * FROM RobKalVCarina WHERE Firma =" & Carina.Firma & " AND NazivTabele ='" & Replace(Carina.NazivTabele, "'", "''") & "' AND Magacin =" & Carina.Magacin & " AND BrojDokumenta =" & Carina.BrojDokumenta
        CitajTabeluM(MyTableM, sSql, " ")
        ' Resetting before the read leaves delete disabled and Pisi inserting when no row matches.
        vbooPostoji = False
        cmdBrisi.Enabled = False
        If BrojRedovaWM > 0 Then
            vbooPostoji = True
            cmdBrisi.Enabled = True
            With RedWM
                T1.Text = .Item("JCI")
                T2.Text = .Item("OsnovicaPdvVisa")
                T3.Text = .Item("PdvVisa")
                T4.Text = .Item("OsnovicaPdvNiza")
                T5.Text = .Item("PdvNiza")
                T6.Text = .Item("Carina")
                ' Val runs here without the comma replacement used elsewhere, so "1,5" yields 1.
                Carina.Carina = Val(T6.Text)

                T7.Text = .Item("Ostalo")
                T8.Text = .Item("Rezarva")
            End With
        End If

    End Sub

    Private Sub Pisi()
        ' Ide insert u bazu
        If Not vbooPostoji Then RedWM = MyTableM.NewRow
        With RedWM
            .Item("Firma") = Carina.Firma
            .Item("Magacin") = Carina.Magacin
            .Item("BrojDokumenta") = Carina.BrojDokumenta
            .Item("NazivTabele") = Carina.NazivTabele
            .Item("JCI") = T1.Text
            ' A decimal comma is read as a point, so "1,5" is saved as 1.5; an empty box as 0.
            .Item("OsnovicaPdvVisa") = Val(Replace(T2.Text, ",", "."))
            .Item("PdvVisa") = Val(Replace(T3.Text, ",", "."))
            .Item("OsnovicaPdvNiza") = Val(Replace(T4.Text, ",", "."))
            .Item("PdvNiza") = Val(Replace(T5.Text, ",", "."))
            .Item("Carina") = Val(Replace(T6.Text, ",", "."))
            .Item("Ostalo") = Val(Replace(T7.Text, ",", "."))
            .Item("Rezarva") = Val(Replace(T8.Text, ",", "."))
        End With
        If Not vbooPostoji Then MyTableM.Rows.Add(RedWM)
        ' The adapter sends an insert for an added row and an update for a changed one.
        myAdapterM.Update(MyTableM)
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        'Izlazak iz forme, na taster Kraj.  
        Me.Close()
    End Sub

    Private Sub frmROBCarina_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Uklanjanje forme iz kolekcije.  
        CloseMinForma(Me)
        ' Disposes the form only after it has been taken out of the form collection.
        Me.Dispose()

    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        ' Deletes the row read by Citaj; the button is enabled only when that read found one.
        RedWM.Delete()
        myAdapterM.Update(MyTableM)
        vbooPostoji = False
        ' Clears the shared Carina object after the delete, before the form closes.
        Carina = Nothing
        Me.Close()
    End Sub

End Class
