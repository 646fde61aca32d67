''' <summary>
''' Main menu window that sends the user to the program's sub-forms and to an external executable.
''' On load it reads a text value into Pravo. On each activation it marks itself as the current form
''' in NazivForme, enables menu entries when Prijava is 1 and rebuilds the title from firm, object
''' and year. Eleven labels and twelve picture boxes share two click handlers that dispatch by
''' control name, and label mouse moves recolour the labels. The XXX field decides on close whether
''' shared state is cleared and the form disposed.
''' </summary>
Public Class frmEVRILIX
    Private Naslov As String
    Private LCID As Integer
    ''' <summary>
    ''' Close marker: activation sets it to 1, and leaving through Label1 or PB1 sets it to 8, which
    ''' makes FormClosed skip its cleanup.
    ''' </summary>
    Private XXX As Integer
    Private PutDoAplikacije As String
    Private Sub frmEVRILIX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PozivaneSife = ""
        strSQL = "SELECT T1 FROM RobTekst WHERE RB = 1"
        Dim dtRobTekst As New DataTable
        CitajTabelu(dtRobTekst, strSQL, " ")
        ' A database null in T1 becomes a single space, so Pravo always holds a string.
        If IsDBNull(RedW("T1")) Then
            Pravo = " "
        Else
            Pravo = RedW("T1")
        End If

    End Sub

    Private Sub frmEVRILIX_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reset on every activation, so a close that does not go through the first menu entry runs
        ' the full cleanup in FormClosed.
        XXX = 1
        ' Kretanje reads controls through NazivForme by the same index it uses on Me.Controls, so
        ' this must point at this form before any mouse move.
        NazivForme = Me
        ' Entries 2 to 11 are enabled only when Prijava is 1; Label1 and PB1 are not touched here.
        If Prijava = 1 Then
            Label2.Enabled = True
            Label3.Enabled = True
            Label4.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            Label7.Enabled = True
            Label8.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            PB2.Enabled = True
            PB3.Enabled = True
            PB4.Enabled = True
            PB5.Enabled = True
            PB6.Enabled = True
            PB7.Enabled = True
            PB8.Enabled = True
            PB9.Enabled = True
            PB10.Enabled = True
            PB11.Enabled = True
        End If
        ' The year is stored as an offset from 2000, so vlngGODINA = 24 shows 2024.
        Naslov = "     Firma :   " & vstrIME_FIRME & "     Objekat :     " & vlngSIFRA_RAC & "       GODINA :    " & (2000 + vlngGODINA)
        Me.Text = "  " & Naslov
        Label12.Text = ComputerName
    End Sub


    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click, Label10.Click, Label11.Click


        Dim Znak As String

        Dim Lbl1 As New Label

        ' One handler serves all eleven labels, so the target is chosen from the sender's Name.
        Lbl1 = CType(sender, Label)

        Znak = Lbl1.Name
        Dim pid As Integer
        Select Case Znak
            Case "Label1"
                XXX = 8
                Me.Close()
            Case "Label2"
                frmMat.ShowDialog()
            Case "Label3"
                frmFin.ShowDialog()
            Case "Label4"
                frmRob.ShowDialog()
            Case "Label5"
                PutDoAplikacije = Direk & "\ZastitaPodataka.exe"
                ' A missing executable shows a notice and leaves through Exit Sub, so the title
                ' below is not refreshed.
                If Not System.IO.File.Exists(PutDoAplikacije) Then
                    MsgBox("Nije instalirana aplikacija na putu " & PutDoAplikacije, MsgBoxStyle.Information, "Obavestenje")
                    Exit Sub
                End If

                ' Wait is False, so Shell returns at once with the process ID and the menu stays
                ' usable while the program runs.
                pid = Shell(PutDoAplikacije, AppWinStyle.NormalFocus, False, -1)

            Case "Label6"
                frmAnaliza.ShowDialog()

            Case "Label7"
                frmIzvestaji.ShowDialog()

            Case "Label8"
                frmRobFakInos.ShowDialog()

            Case "Label9"
                frmRadnje.ShowDialog()

            Case "Label10"
                frmIzmenaBaze.ShowDialog()

            Case "Label11"
                frmSql.ShowDialog()
        End Select


        ' This runs after any modal dialog returns, so values changed there show in the title, now
        ' prefixed with GLAVNI MENI.
        Naslov = "     Firma :   " & vstrIME_FIRME & "     Objekat :     " & vlngSIFRA_RAC & "       GODINA :    " & (2000 + vlngGODINA)
        Me.Text = "   GLAVNI MENI   " & Naslov



    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove, Label5.MouseMove, Label6.MouseMove, Label7.MouseMove, Label8.MouseMove, Label9.MouseMove, Label10.MouseMove, Label11.MouseMove
        ' The hovered label is stored for Kretanje, which compares control names against it.
        cTb1 = CType(sender, Label)
        Kretanje()
    End Sub

    Private Sub Kretanje()
        Dim i As Integer = 0
        ' Every label on the form turns green and the hovered one red, so exactly one entry is
        ' highlighted.
        For i = (Me.Controls.Count - 1) To 0 Step -1
            Dim tCS As Control
            tCS = NazivForme.Controls(i)

            If tCS.GetType Is GetType(Label) Then
                Me.Controls(i).ForeColor = Color.Green
                If tCS.Name = cTb1.Name Then Me.Controls(i).ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the label handler entry for entry. PB12 is a second exit that sets XX to 9 but
    ''' leaves XXX unchanged, so FormClosed still runs its cleanup.
    ''' </summary>
    Private Sub PB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB1.Click, PB2.Click, PB3.Click, PB4.Click, PB5.Click, PB6.Click, PB7.Click, PB8.Click, PB9.Click, PB10.Click, PB11.Click, PB12.Click


        Dim Znak As String

        Dim Lbl1 As New PictureBox
        Lbl1 = CType(sender, PictureBox)
        Znak = Lbl1.Name
        Dim pid As Integer
        Select Case Znak
            Case "PB1"
                XXX = 8
                Me.Close()
            Case "PB2"
                frmMat.ShowDialog()
            Case "PB3"
                frmFin.ShowDialog()
            Case "PB4"
                frmRob.ShowDialog()
            Case "PB5"
                PutDoAplikacije = Direk & "\ZastitaPodataka.exe"
                If Not System.IO.File.Exists(PutDoAplikacije) Then
                    MsgBox("Nije instalirana aplikacija na putu " & PutDoAplikacije, MsgBoxStyle.Information, "Obavestenje")
                    Exit Sub
                End If

                pid = Shell(PutDoAplikacije, AppWinStyle.NormalFocus, False, -1)

            Case "PB6"
                frmAnaliza.ShowDialog()

            Case "PB7"
                frmIzvestaji.ShowDialog()

            Case "PB8"
                frmRobFakInos.ShowDialog()

            Case "PB9"
                frmRadnje.ShowDialog()

            Case "PB10"
                frmIzmenaBaze.ShowDialog()

            Case "PB11"
                frmSql.ShowDialog()

            Case "PB12"
                XX = 9
                Me.Close()
        End Select

    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ofd As New OpenFileDialog()
        Dim img As Image
        ofd.Filter = "Supported Files|*.bmp;*.gif;*.jpg"
        ofd.ShowDialog()

        If ofd.FileName = Nothing Then
            Exit Sub
        End If

        img = Image.FromFile(ofd.FileName)
        PictureBox1.Image = img
    End Sub

    Private Sub frmEVRILIX_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub


    Private Sub frmEVRILIX_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Restores the short date format saved in StariFormatDatuma when it differs from
        ' sNewFormat.
        If StariFormatDatuma <> sNewFormat Then
            SetLocaleInfo(LCID, LOCALE_SSHORTDATE, StariFormatDatuma)
        End If
        ' Skipped when the form was closed through Label1 or PB1. Otherwise the shared rows are
        ' released, the NazivForme form is disposed and CloseMinForma is called before this form
        ' is disposed.
        If XXX <> 8 Then
            XX = 9
            NazivForme.Dispose()
            Ee = Nothing
            RedW = Nothing
            Red = Nothing
            RedWc = Nothing
            RedWM = Nothing
            CloseMinForma(Me)
            Me.Dispose()
        End If
    End Sub
End Class
