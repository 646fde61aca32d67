''' <summary>
''' Shows and edits up to four logo images, stored as byte columns Logo2 to Logo5 in the
''' MatFirmaLogo row for the firm whose code is in vlngSIFRA_FIRME. On load the form reads that row
''' and draws each non-null column into PictureBox1 to PictureBox4. If no row exists, it first
''' creates and saves an empty one. Clicking a picture box lets the user pick an image file, then
''' store it, keep the old value or clear the column, with each change written back through
''' myAdapter. Red1, PB and KojiLogo are shared form state that must be set before Slika runs.
''' </summary>
Public Class frmMatFirmaLogo

#Region "MOJE DEKLARACIJE"
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim log
    Dim ImeSlike As String
    Dim PB As New PictureBox
    Dim vbooZapisPostoji As Boolean

    Dim curImageG As Drawing.Image
    ''' <summary>
    ''' Number appended to "Logo" to pick the column Slika reads; only 2 to 5 are used in the calls
    ''' shown.
    ''' </summary>
    Dim KojiLogo As Integer
#End Region


    Private Sub frmMatFirmaLogo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PrikaziZapis()

    End Sub
    ''' <summary>
    ''' Red1 ends up holding the firm's row in either branch, and the click handler relies on it
    ''' when writing logos.
    ''' </summary>
    Private Sub PrikaziZapis()
        gSQL = "SELECT * FROM MatFirmaLogo WHERE Firma = " & vlngSIFRA_FIRME & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            PictureBox1.Image = Nothing
            PictureBox2.Image = Nothing
            PictureBox3.Image = Nothing
            PictureBox4.Image = Nothing

            vbooZapisPostoji = False

            ' With no row yet, one holding only the firm code is inserted right away, so later
            ' logo edits have a row to modify.
            Red1 = myTable1.NewRow()
            Red1("Firma") = vlngSIFRA_FIRME
            myTable1.Rows.Add(Red1)
            myAdapter.Update(myTable1)
        Else

            Red1 = RedW
            Try
                PictureBox1.Image = Nothing
                PictureBox2.Image = Nothing
                PictureBox3.Image = Nothing
                PictureBox4.Image = Nothing
                ' Columns map one place up from the boxes: Logo2 goes to PictureBox1 and Logo5 to
                ' PictureBox4.
                If Not IsDBNull(Red1("Logo2")) Then
                    KojiLogo = 2
                    PB = PictureBox1
                    Slika()

                End If
                If Not IsDBNull(Red1("Logo3")) Then
                    KojiLogo = 3
                    PB = PictureBox2
                    Slika()
                End If
                If Not IsDBNull(Red1("Logo4")) Then
                    KojiLogo = 4
                    PB = PictureBox3
                    Slika()
                End If
                If Not IsDBNull(Red1("Logo5")) Then
                    KojiLogo = 5
                    PB = PictureBox4
                    Slika()
                End If

            Catch ex As Exception
                vIspravkaGrid = False
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Exit Sub
            Finally

            End Try
            vbooZapisPostoji = True
        End If
    End Sub

    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click
        ' The clicked box becomes PB, so Slika draws into the same box whose column is edited.
        PB = sender
        Try
            Dim logodat As Byte()
            Dim selectLogo As Boolean = False
            If Logo.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The file is read fully into memory first, so the image does not keep the file
                ' itself open.
                Dim slikaIzFajla As System.Drawing.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(Logo.FileName)))
                PB.Image = slikaIzFajla
                PB.SizeMode = PictureBoxSizeMode.Zoom

                Dim memstream As New System.IO.MemoryStream
                PB.Image.Save(memstream, PB.Image.RawFormat)
                logodat = memstream.GetBuffer()
                memstream.Close()
                If logodat.Length <> 0 Then
                    Dim odgovor As MsgBoxResult = MsgBox("Zelite li da upisete logo? Yes=DA,No=NE,Cancel=Brisi logo", MsgBoxStyle.YesNoCancel, "IZBOR LOGA")
                    If odgovor = MsgBoxResult.Yes Then
                        ' The column number comes from the box name: for "PictureBox3", Mid at
                        ' position 11 gives "3", adding 1 gives 4, so the bytes go to Logo4.
                        Red1("Logo" & Val(Mid(PB.Name, 11, 1) + 1)) = logodat
                        myAdapter.Update(myTable1)
                    ElseIf odgovor = MsgBoxResult.Cancel Then
                        Red1("Logo" & Val(Mid(PB.Name, 11, 1) + 1)) = Nothing
                        myAdapter.Update(myTable1)
                    End If

                    ' Redrawing from the stored column means that after a No answer or a cleared
                    ' column, the box shows what is actually in the row rather than the picked
                    ' file.
                    If Not IsDBNull(Red1("Logo" & Val(Mid(PB.Name, 11, 1) + 1))) Then
                        KojiLogo = Val(Mid(PB.Name, 11, 1) + 1)
                        Slika()
                    Else
                        PB.Image = Nothing

                    End If
                    slikaIzFajla.Dispose()
                End If
            End If


        Catch ex As Exception
            ' On failure, pending edits to the row are undone so the table does not keep a value
            ' that was not saved.
            If Red1 IsNot Nothing AndAlso Red1.RowState = DataRowState.Modified Then
                Red1.RejectChanges()
            End If
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally


        End Try

    End Sub
    ''' <summary>
    ''' Decodes the bytes in column "Logo" &amp; KojiLogo of Red1 into PB; callers set both first
    ''' and check that the column is not DBNull, which could not be cast to a byte array.
    ''' </summary>
    Sub Slika()

        Dim logodat() As Byte
        logodat = Red1("Logo" & KojiLogo)
        Dim memstr As New System.IO.MemoryStream(logodat)
        With PB
            .Image = System.Drawing.Bitmap.FromStream(memstr)
            .SizeMode = PictureBoxSizeMode.Zoom
        End With


    End Sub

    Private Sub frmMatFirmaLogo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If OkidacZaLogo = 1 Then
            curImageG.Dispose()
        End If
        ' The form is passed to CloseMinForma before it is closed and disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Every resize passes the form to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
