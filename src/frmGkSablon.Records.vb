' Edits one template row in a data table through a data adapter. The key fields Vp, Konto and
' Avans come from T1, T2 and T0, and ninety-six more boxes, T3 to T98, fill sixteen groups of six
' columns. The flag vbooZapisPostoji tells whether Red1 is already in myTable1, so UpisiZapis adds
' a row only once and later saves update it, while BrisiZapis clears the flag after deleting.
' Double-clicking T1 or T2 goes through TRAZI to a lookup dialog, and the chosen code is read back
' from IzabranaSifra. Enter and Leave handlers track the active box in StojiNaTB and color it.
Partial Public Class frmGkSablon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds or refreshes Red1 from the boxes, then writes myTable1 back through myAdapter1. Only
    ''' the new-row branch creates Red1, so Red1 must already hold the loaded row when
    ''' vbooZapisPostoji is True.
    ''' </summary>
    Private Sub UpisiZapis()
        'režim dodavanja novog sloga
        'inicijalizacija kljuca
        If vbooZapisPostoji = False Then
            ' Key columns are set only for a new row, so on an existing row, edits in T0, T1 and
            ' T2 are not saved. Val reads the leading number, so T1 = "12abc" stores 12 and text
            ' with no leading number stores 0.
            Red1 = myTable1.NewRow()
            'sifra
            Red1("Vp") = Val(T1.Text)
            Red1("Konto") = T2.Text
            Red1("Avans") = Val(T0.Text)
        End If

        Try
            ' Each With block fills one group of six columns. Group n (no suffix for n = 0, then
            ' suffixes 1 to 15) takes boxes T(3+6n) to T(8+6n); for example, group 2 uses T15 to
            ' T20.
            With Red1
                .Item("Naziv") = "" & T3.Text & ""
                .Item("PlusMinus") = "" & T4.Text & ""
                .Item("KontoDug") = "" & T5.Text & ""
                .Item("KontoPot") = "" & T6.Text & ""
                .Item("Objekat") = "" & T7.Text & ""
                .Item("Konstanta") = "" & T8.Text & ""
            End With

            With Red1
                .Item("Naziv1") = "" & T9.Text & ""
                .Item("PlusMinus1") = "" & T10.Text & ""
                .Item("KontoDug1") = "" & T11.Text & ""
                .Item("KontoPot1") = "" & T12.Text & ""
                .Item("Objekat1") = "" & T13.Text & ""
                .Item("Konstanta1") = "" & T14.Text & ""
            End With
            With Red1
                .Item("Naziv2") = "" & T15.Text & ""
                .Item("PlusMinus2") = "" & T16.Text & ""
                .Item("KontoDug2") = "" & T17.Text & ""
                .Item("KontoPot2") = "" & T18.Text & ""
                .Item("Objekat2") = "" & T19.Text & ""
                .Item("Konstanta2") = "" & T20.Text & ""
            End With
            With Red1
                .Item("Naziv3") = "" & T21.Text & ""
                .Item("PlusMinus3") = "" & T22.Text & ""
                .Item("KontoDug3") = "" & T23.Text & ""
                .Item("KontoPot3") = "" & T24.Text & ""
                .Item("Objekat3") = "" & T25.Text & ""
                .Item("Konstanta3") = "" & T26.Text & ""
            End With
            With Red1
                .Item("Naziv4") = "" & T27.Text & ""
                .Item("PlusMinus4") = "" & T28.Text & ""
                .Item("KontoDug4") = "" & T29.Text & ""
                .Item("KontoPot4") = "" & T30.Text & ""
                .Item("Objekat4") = "" & T31.Text & ""
                .Item("Konstanta4") = "" & T32.Text & ""
            End With
            With Red1
                .Item("Naziv5") = "" & T33.Text & ""
                .Item("PlusMinus5") = "" & T34.Text & ""
                .Item("KontoDug5") = "" & T35.Text & ""
                .Item("KontoPot5") = "" & T36.Text & ""
                .Item("Objekat5") = "" & T37.Text & ""
                .Item("Konstanta5") = "" & T38.Text & ""
            End With
            With Red1
                .Item("Naziv6") = "" & T39.Text & ""
                .Item("PlusMinus6") = "" & T40.Text & ""
                .Item("KontoDug6") = "" & T41.Text & ""
                .Item("KontoPot6") = "" & T42.Text & ""
                .Item("Objekat6") = "" & T43.Text & ""
                .Item("Konstanta6") = "" & T44.Text & ""
            End With
            With Red1
                .Item("Naziv7") = "" & T45.Text & ""
                .Item("PlusMinus7") = "" & T46.Text & ""
                .Item("KontoDug7") = "" & T47.Text & ""
                .Item("KontoPot7") = "" & T48.Text & ""
                .Item("Objekat7") = "" & T49.Text & ""
                .Item("Konstanta7") = "" & T50.Text & ""
            End With
            With Red1
                .Item("Naziv8") = "" & T51.Text & ""
                .Item("PlusMinus8") = "" & T52.Text & ""
                .Item("KontoDug8") = "" & T53.Text & ""
                .Item("KontoPot8") = "" & T54.Text & ""
                .Item("Objekat8") = "" & T55.Text & ""
                .Item("Konstanta8") = "" & T56.Text & ""
            End With
            With Red1
                .Item("Naziv9") = "" & T57.Text & ""
                .Item("PlusMinus9") = "" & T58.Text & ""
                .Item("KontoDug9") = "" & T59.Text & ""
                .Item("KontoPot9") = "" & T60.Text & ""
                .Item("Objekat9") = "" & T61.Text & ""
                .Item("Konstanta9") = "" & T62.Text & ""
            End With
            With Red1
                .Item("Naziv10") = "" & T63.Text & ""
                .Item("PlusMinus10") = "" & T64.Text & ""
                .Item("KontoDug10") = "" & T65.Text & ""
                .Item("KontoPot10") = "" & T66.Text & ""
                .Item("Objekat10") = "" & T67.Text & ""
                .Item("Konstanta10") = "" & T68.Text & ""
            End With
            With Red1
                .Item("Naziv11") = "" & T69.Text & ""
                .Item("PlusMinus11") = "" & T70.Text & ""
                .Item("KontoDug11") = "" & T71.Text & ""
                .Item("KontoPot11") = "" & T72.Text & ""
                .Item("Objekat11") = "" & T73.Text & ""
                .Item("Konstanta11") = "" & T74.Text & ""
            End With
            With Red1
                .Item("Naziv12") = "" & T75.Text & ""
                .Item("PlusMinus12") = "" & T76.Text & ""
                .Item("KontoDug12") = "" & T77.Text & ""
                .Item("KontoPot12") = "" & T78.Text & ""
                .Item("Objekat12") = "" & T79.Text & ""
                .Item("Konstanta12") = "" & T80.Text & ""
            End With
            With Red1
                .Item("Naziv13") = "" & T81.Text & ""
                .Item("PlusMinus13") = "" & T82.Text & ""
                .Item("KontoDug13") = "" & T83.Text & ""
                .Item("KontoPot13") = "" & T84.Text & ""
                .Item("Objekat13") = "" & T85.Text & ""
                .Item("Konstanta13") = "" & T86.Text & ""
            End With
            With Red1
                .Item("Naziv14") = "" & T87.Text & ""
                .Item("PlusMinus14") = "" & T88.Text & ""
                .Item("KontoDug14") = "" & T89.Text & ""
                .Item("KontoPot14") = "" & T90.Text & ""
                .Item("Objekat14") = "" & T91.Text & ""
                .Item("Konstanta14") = "" & T92.Text & ""
            End With
            With Red1
                .Item("Naziv15") = "" & T93.Text & ""
                .Item("PlusMinus15") = "" & T94.Text & ""
                .Item("KontoDug15") = "" & T95.Text & ""
                .Item("KontoPot15") = "" & T96.Text & ""
                .Item("Objekat15") = "" & T97.Text & ""
                .Item("Konstanta15") = "" & T98.Text & ""
            End With


            ' The row is added only on the first save. Setting the flag stops later saves from
            ' adding the same row again, which would throw, because a DataRow can belong to a
            ' table only once.
            If vbooZapisPostoji = False Then

                myTable1.Rows.Add(Red1)
                vbooZapisPostoji = True

            End If
            ' Update sends the pending insert or change to the database. An error from it, or from
            ' any column assignment above, goes to the Catch.
            myAdapter1.Update(myTable1)


        Catch ex As Exception

            ' On any failure the message is shown and the form closes, so unsaved edits are lost.
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally


        End Try


    End Sub

    ''' <summary>
    ''' Deletes the loaded row only after a Yes answer. With no row loaded it does nothing.
    ''' </summary>
    Private Sub BrisiZapis()

        Dim vOdg As Int16

        If vbooZapisPostoji = True Then

            vOdg = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Brisanje sablona")

            If vOdg = MsgBoxResult.No Then Exit Sub

            ' Rows(0) expects the loaded row to be the first in myTable1. Delete only marks the
            ' row, and Update then sends the delete to the database.
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)

            'samo jedan slog treba obrisati - vooZapiPostoji jedan slog
            vbooZapisPostoji = False

        End If

    End Sub

    ''' <summary>
    ''' The previous active box is kept in vintIndexTB before StojiNaTB switches to the
    ''' double-clicked one. Its name picks the lookup in TRAZI; T0 has no case there, so
    ''' double-clicking T0 does nothing further.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T2.MouseDoubleClick, T0.MouseDoubleClick

        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)

        ImePolja = StojiNaTB.Name

        TRAZI(e)

    End Sub

    ''' <summary>
    ''' Clears IzabranaSifra and sets the shared query, sort column and FirmaDod, then opens
    ''' frmGridF2 modally. After the dialog closes, it copies IzabranaSifra into the box, so the box
    ''' ends up empty if the dialog leaves that value unchanged.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja


            Case "T1"

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()

                StojiNaTB.Text = IzabranaSifra

                ' Calling the Enter handler directly highlights and refocuses the box again after
                ' the modal dialog.
                T1_Enter(StojiNaTB, e)

            Case "T2"

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()

                StojiNaTB.Text = IzabranaSifra

                T1_Enter(StojiNaTB, e)

        End Select


    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    T0.Enter, T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, _
    T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, _
    T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T27.Enter, _
    T28.Enter, T29.Enter, T30.Enter, T31.Enter, T32.Enter, T33.Enter, T34.Enter, T35.Enter, T36.Enter, _
    T37.Enter, T38.Enter, T39.Enter, T40.Enter, T41.Enter, T42.Enter, T43.Enter, T44.Enter, T45.Enter, _
    T46.Enter, T47.Enter, T48.Enter, T49.Enter, T50.Enter, T51.Enter, T52.Enter, T53.Enter, T54.Enter, _
    T55.Enter, T56.Enter, T57.Enter, T58.Enter, T59.Enter, T60.Enter, T61.Enter, T62.Enter

        'ajourirati tekucu komponentu
        StojiNaTB = CType(sender, TextBox)

        ' Selecting all the text lets new typing replace the old value. These handlers cover T0
        ' through T62 only, so T63 to T98 get no highlight.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    T0.Leave, T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, _
    T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, _
    T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T27.Leave, _
    T28.Leave, T29.Leave, T30.Leave, T31.Leave, T32.Leave, T33.Leave, T34.Leave, T35.Leave, T36.Leave, _
    T37.Leave, T38.Leave, T39.Leave, T40.Leave, T41.Leave, T42.Leave, T43.Leave, T44.Leave, T45.Leave, _
    T46.Leave, T47.Leave, T48.Leave, T49.Leave, T50.Leave, T51.Leave, T52.Leave, T53.Leave, T54.Leave, _
    T55.Leave, T56.Leave, T57.Leave, T58.Leave, T59.Leave, T60.Leave, T61.Leave, T62.Leave

        StojiNaTB.BackColor = Color.White
        ' Leave stores the box just left, so vintIndexTB ends up as the last box that had focus.
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub

    Private Sub frmGkSablon_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma gets the form before it is disposed.
        Call CloseMinForma(Me)
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        ' This default filter covers every template with a positive Vp. It is replaced only when
        ' T1 holds a nonzero number.
        strUslov = "{GkSablon.Vp} > 0"

        ' Vp passes through Val and Konto is taken as entered, so T1 = "5" and T2 = "0120" give
        ' {GkSablon.Vp}=5 AND {GkSablon.Konto}= '0120'.
        If Val(T1.Text) <> 0 Then
            strUslov = "{GkSablon.Vp}=" & Val(T1.Text) & " AND " & "{GkSablon.Konto}= '" & T2.Text & "' "

        End If

        ' strUslov and vTabelaP are set before frmMatSif opens modally.
        vTabelaP = "GkSablon"

        frmMatSif.ShowDialog()

    End Sub

    Private Sub cmdUpisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisi.Click

        ' The box that last had focus is disabled before saving, and only T0 is enabled and
        ' focused afterwards.
        StojiNaTB.Enabled = False
        Call UpisiZapis()

        T0.Enabled = True
        T0.Focus()


    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Every resize passes the form to MinMaxForma.
        Call MinMaxForma(Me)

    End Sub

End Class
