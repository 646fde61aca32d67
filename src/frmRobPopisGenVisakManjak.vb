' Turns a stock-count table into two stock documents in RobOst for the current firm and warehouse:
' one for surplus lines (Dug > 0) and one for shortage lines (Pot > 0). The processing button
' loads RobOst into myTableM. For each pass it reads the matching count lines into myTable1,
' numbers a new document one above the warehouse's highest, appends one RobOst row per line and
' saves the table. After each row is added, NapuniCenu copies it into the shared record c before
' CitajCenu and DodajCenu run.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Win32.Registry
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmRobPopisGenVisakManjak
    Dim gSQL As String, DatKal1 As String, BrojRedova As Integer
    Public vstrSQLSel As String
    Dim ima As Integer
    ''' <summary>
    ''' Count lines of the current pass, refilled by each pass.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myTable As New DataTable
    ''' <summary>
    ''' Holds all of RobOst plus the rows appended by both passes; this same table is saved after
    ''' each pass.
    ''' </summary>
    Dim myTableM As New DataTable
    Dim Red1, Red As DataRow
    Dim broj As Integer
    ''' <summary>
    ''' When True, the next Activated event closes the form; within this form it is only ever set to
    ''' False, on Load.
    ''' </summary>
    Dim Prekini As Boolean

    Private Sub frmRobPopisGenVisakManjak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers this form in the shared globals vintIndexTB and NazivForme and clears Prekini.
        vintIndexTB = T1
        NazivForme = Me
        Prekini = False

    End Sub

    Private Sub frmRobPopisGenVisakManjak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Prekini = True Then
            Me.Close()
            Exit Sub
        End If

    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing hands the form to CloseMinForma and then disposes it.
    ''' </summary>
    Private Sub frmRobPopisGenVisakManjak_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call CloseMinForma(Me)
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        ' The button is never re-enabled on this form, so one form instance generates the
        ' documents only once.
        cmdObradi.Enabled = False
        Dim St, DugPot As String
        Dim BrojDokumenta As Integer
        ' The checkbox picks which count table feeds the documents: RobPopis when checked,
        ' RobPopisKon otherwise.
        If CheckBox1.Checked = True Then
            vTabelaP = "RobPopis"
        Else
            vTabelaP = "RobPopisKon"
        End If

        gSQL = "SELECT * FROM RobOst"
        CitajTabeluM(myTableM, gSQL, " ")
        ' Pass 0 handles surplus lines and pass 1 handles shortage lines, each moving the progress
        ' bar to a fixed mark.
        For d = 0 To 1
            If d = 0 Then
                DugPot = "Dug > 0"
                ProgressBar1.Value = 30
            Else
                DugPot = "Pot > 0"
                ProgressBar1.Value = 50
            End If
            strSQL = "SELECT * FROM " & vTabelaP & " WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " and " & DugPot & ""
            CitajTabelu1(myTable1, strSQL, " ")

            BrojRedovaW1 = myTable1.Rows.Count
            ' A pass with no lines makes no document, and the other pass still runs.
            If BrojRedovaW1 < 1 Then Continue For

            Dim RSD As New DataTable

            strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM RobOst WHERE Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & ""
            CitajTabelu(RSD, strSQL, " ")
            ' The next document number is one above the highest in RobOst for this firm and
            ' warehouse, or 1 when there is none; for example, a highest of 41 gives 42.
            If IsDBNull(RedW.Item("NajvecaSifra")) Then
                BrojDokumenta = 1
            Else
                BrojDokumenta = RedW.Item("NajvecaSifra") + 1
            End If

            If d = 0 Then
                St = "Broj dokumenta viska je " & BrojDokumenta
            Else
                St = "Broj dokumenta manjka je" & BrojDokumenta
            End If
            ' RB numbers the lines of one document from 1 upward and restarts for each pass.
            Dim RB As Integer = 1
            For i = 0 To BrojRedovaW1 - 1
                Red1 = myTable1.Rows(i)
                RedWM = myTableM.NewRow

                RedWM.Item("Firma") = vlngSIFRA_FIRME
                RedWM.Item("Magacin") = vlngSIFRA_RAC
                RedWM.Item("BrojDokumenta") = BrojDokumenta
                RedWM.Item("RB") = RB : RB = RB + 1
                RedWM.Item("DatDokumenta") = Red1.Item("DatDokumenta")
                RedWM.Item("Konto") = Red1.Item("Konto")
                RedWM.Item("Vd") = 99
                RedWM.Item("Nalog") = 1111
                ' Surplus quantity goes into Ulaz as a positive value. Shortage is also booked as
                ' Ulaz, but negated, with Dug as quantity times Cena. For example, Pot 3 at Cena
                ' 12.50 gives Ulaz -3.00 and Dug -37.50, both formatted to two decimals.
                If d = 0 Then
                    RedWM.Item("Ulaz") = Format(Red1.Item("Dug"), "0.00")
                    RedWM.Item("Dug") = Format(Red1.Item("Dug") * Red1.Item("Cena"), "0.00")
                    RedWM.Item("Vp") = 40
                Else
                    RedWM.Item("Ulaz") = Format(Red1.Item("Pot") * -1, "0.00")
                    RedWM.Item("Dug") = Format((Red1.Item("Pot") * -1) * Red1.Item("Cena"), "0.00")
                    RedWM.Item("Vp") = 90
                End If
                RedWM.Item("Pot") = 0
                RedWM.Item("SifKomitenta") = 0
                RedWM.Item("IndPor") = 0
                RedWM.Item("Sifarnik") = Red1.Item("Sifarnik")
                RedWM.Item("SifArtikla") = Red1.Item("SifArtikla")
                RedWM.Item("Izlaz") = 0
                RedWM.Item("Cena") = Red1.Item("Cena")
                RedWM.Item("Tb") = Red1.Item("Tb")
                RedWM.Item("SifraPoreza1") = Red1.Item("SifraPoreza1")
                RedWM.Item("Por1") = Red1.Item("Por1")
                RedWM.Item("Por1Iznos") = Red1.Item("Por1Iznos")
                RedWM.Item("SifraPoreza2") = Red1.Item("SifraPoreza2")
                RedWM.Item("Por2") = Red1.Item("Por2")
                RedWM.Item("Por2Iznos") = Red1.Item("Por2Iznos")
                RedWM.Item("SifraPoreza3") = Red1.Item("SifraPoreza3")
                RedWM.Item("Por3") = Red1.Item("Por3")
                RedWM.Item("Por3Iznos") = Red1.Item("Por3Iznos")
                RedWM.Item("SifraPoreza4") = Red1.Item("SifraPoreza4")
                RedWM.Item("Por4") = Red1.Item("Por4")
                RedWM.Item("Por4Iznos") = Red1.Item("Por4Iznos")
                RedWM.Item("BrutoVrednost") = Red1.Item("BrutoVrednost")
                RedWM.Item("Indik") = Red1.Item("Indik")
                RedWM.Item("DatumS") = Red1.Item("DatumS")
                RedWM.Item("Korisnik") = vstrKORISNIK
                RedWM.Item("NazivTabele") = "RobOst"
                myTableM.Rows.Add(RedWM)

                ' NapuniCenu reads these globals and the just-added RedWM, so they must be set
                ' before the calls below.
                PaziMag = vlngSIFRA_RAC
                KojiMag = 0
                PaziKonto = Red1.Item("Konto")

                Call NapuniCenu()

                Call CitajCenu()
                Call DodajCenu()

            Next i
            ' Rows are written to the database once per pass, after every line of that pass has
            ' been added.
            myAdapterM.Update(myTableM)
            BrojRedovaWM = myTableM.Rows.Count

        Next d
        ' On completion the source table name is shown in the list, the caption changes and
        ' cmdKraj is enabled.
        ProgressBar1.Value = 100
        ListBox1.Items.Add(vTabelaP)
        Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
        cmdKraj.Enabled = True
        Exit Sub


    End Sub
    ''' <summary>
    ''' Copies the RobOst row just built (RedWM) and the warehouse and account from PaziMag and
    ''' PaziKonto into the shared record c. The margin, Ztv, NabCena and Bpos fields are zeroed and
    ''' Postoji is set to False, ready for CitajCenu and DodajCenu.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim RedTemp As DataRow
        RedTemp = RedW1

        c.Firma = RedWM.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = RedWM.Item("SifArtikla")
        c.DatVeliko = #1/1/2001#
        c.CenaVeliko = RedWM.Item("Cena")
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Ulaz = RedWM.Item("Ulaz")
        c.Izlaz = RedWM.Item("Izlaz")
        c.Dug = RedWM.Item("Dug")
        c.Pot = RedWM.Item("Pot")
        c.Postoji = False
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Sifarnik = RedWM.Item("Sifarnik")
        c.Korisnik = vstrKORISNIK
        RedTemp = Nothing
    End Sub

    ''' <summary>
    ''' Every resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
