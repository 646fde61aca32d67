' Exports the selected company's balance sheet and income statement as two XML files in a ZR
' folder at the root of the drive holding strDIR. The export button loops over both statements.
' Each pass reads that statement's rows, ordered by AOPU, into mytable1 and writes one FiForma
' document with a numeric-field section followed by a text-field section. When CheckBox1 is
' ticked, CitajAop runs for each row and sets the shared DaLiJeMikro flag, which decides whether
' that row appears in either section.
Imports Microsoft.Office.Interop
Imports System.IO
Imports VB = Microsoft.VisualBasic

Public Class frmGkBilansXML
    Private strSQL1 As String
    Private strSQLM As String
    Dim mytable1 As New DataTable
    Dim mytableM As New DataTable
    Dim mytableC As New DataTable

    ''' <summary>
    ''' Shared by cmdKnjizenje_Click and CitajAop: 0 means the current AOP row is written and 1
    ''' means it is skipped.
    ''' </summary>
    Dim DaLiJeMikro As Integer
    Dim GdeJeBaza As String
    Dim w As Integer
    Dim x As Integer
    Private Sub frmGkBilansXML_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reloads the company row from MatFirma, keyed by vlngSIFRA_FIRME, every time the form is
        ' activated.
        strSQLM = "SELECT * FROM MatFirma WHERE Sifra= " & vlngSIFRA_FIRME & ""
        CitajTabeluM(mytableM, strSQLM, " ")
    End Sub

    Private Sub frmGkBilansXML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    Private Sub cmdKnjizenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKnjizenje.Click
        Me.cmdKnjizenje.Enabled = False
        GdeJeBaza = System.IO.Path.GetPathRoot(strDIR)
        ' Adds the trailing backslash before "ZR\" is appended, unless the root already ends in a
        ' separator ("/" under Mono).
        If Mid(GdeJeBaza, Len(GdeJeBaza), 1) <> "\" And Mid(GdeJeBaza, Len(GdeJeBaza), 1) <> System.IO.Path.DirectorySeparatorChar Then
            GdeJeBaza = GdeJeBaza + "\"
        End If

        For w = 1 To 2 ' 1= bilans stanja 2 = bilans uspeha
            Dim strFileName As String
            If w = 1 Then
                strSQL1 = "SELECT AOPU, PG, TG, PGp FROM GkBilansStanja " &
                    "WHERE Firma = " & vlngSIFRA_FIRME & " ORDER BY AOPU"
                CitajTabelu1(mytable1, strSQL1, " ")
                ' If the balance sheet is empty, the loop ends before either file is written and
                ' PictureBox2 is shown. If only the income statement is empty, the balance sheet
                ' file from the first pass is already written.
                If BrojRedovaW1 < 1 Then
                    MsgBox("Nema Bilansa Stanja", vbOKOnly, "PROVERI!")
                    PictureBox2.Visible = True
                    Exit For
                End If
                ' Example: for company 37 this gives ZR\00037_Bilans_stanja.XML under the drive
                ' root.
                strFileName = GdeJeBaza & "ZR\" & vlngSIFRA_FIRME.ToString.PadLeft(5, "0") & "_Bilans_stanja.XML"
            Else
                strSQL1 = "SELECT AOPU, PG, TG FROM GkBilansUspeha " &
                    "WHERE Firma = " & vlngSIFRA_FIRME & " ORDER BY AOPU"
                CitajTabelu1(mytable1, strSQL1, " ")
                If BrojRedovaW1 < 1 Then
                    MsgBox("Nema Bilansa Uspeha", vbOKOnly, "PROVERI!")
                    Exit For
                End If
                strFileName = GdeJeBaza & "ZR\" & vlngSIFRA_FIRME.ToString.PadLeft(5, "0") & "_Bilans_uspeha.XML"
            End If

            ' StreamWriter created this way replaces any existing file with the same name.
            Dim writer As New StreamWriter(strFileName)
            Dim retxt As String = ""
            retxt = "<FiForma xmlns:i=""http://www.w3.org/2001/XMLSchema-instance"" xmlns=""http://schemas.datacontract.org/2004/07/Domain.Model"">"
            writer.WriteLine(retxt)

            If w = 1 Then
                retxt = " <Naziv>Bilans stanja</Naziv>"
            Else
                retxt = " <Naziv>Bilans uspeha</Naziv>"
            End If
            writer.WriteLine(retxt)
            retxt = " <NumerickaPoljaForme xmlns:a=""http://schemas.datacontract.org/2004/07/AppDef"">"
            writer.WriteLine(retxt)
            Dim a(7) As Double
            Dim AOP As Integer

            ' Reset before each statement so that, with CheckBox1 unticked, every row is written.
            DaLiJeMikro = 0
            For f As Integer = 0 To BrojRedovaW1 - 1
                RedW1 = mytable1.Rows(f)
                AOP = RedW1.Item("AOPU")
                If CheckBox1.Checked Then CitajAop(w, AOP)
                If DaLiJeMikro = 0 Then
                    ' Column numbers in the field names: 5 holds TG and 6 holds PG. Only the
                    ' balance sheet adds 7 for PGp.
                    Dim Gde As Integer = 6
                    If w = 1 Then Gde = 7

                    For x = 5 To Gde
                        ' Format with "0" rounds the amount to a whole-number string, which is
                        ' then converted back into the Double array.
                        a(5) = Format(RedW1.Item("TG"), "0")
                        a(6) = Format(RedW1.Item("PG"), "0")
                        If w = 1 Then a(7) = Format(RedW1.Item("PGp"), "0")
                        retxt = "  <a:NumerickoPolje>"
                        writer.WriteLine(retxt)
                        ' Example: AOP 12 in pass x = 6 gives the name aop-0012-6.
                        retxt = "    <a:Naziv>aop-" & AOP.ToString.PadLeft(4, "0") & "-" & x & "</a:Naziv>"
                        writer.WriteLine(retxt)
                        ' Zero amounts are written as nil elements, with no 0 value.
                        If a(x) = 0 Then
                            retxt = "    <a:Vrednosti i:nil=""true""/>"
                        Else
                            retxt = "    <a:Vrednosti>" & a(x) & "</a:Vrednosti>"
                        End If
                        writer.WriteLine(retxt)
                        retxt = "  </a:NumerickoPolje>"
                        writer.WriteLine(retxt)
                    Next
                End If
            Next

            retxt = " </NumerickaPoljaForme>"
            writer.WriteLine(retxt)
            retxt = " <TekstualnaPoljaForme>"
            writer.WriteLine(retxt)

            ' Second pass over the same rows emits one empty text field per kept AOP, numbered 4.
            ' It calls CitajAop again, so the filter matches the numeric section.
            For f As Integer = 0 To BrojRedovaW1 - 1
                RedW1 = mytable1.Rows(f)
                AOP = RedW1.Item("AOPU")
                If CheckBox1.Checked Then CitajAop(w, AOP)
                If DaLiJeMikro = 0 Then
                    retxt = "  <TekstualnoPolje>"
                    writer.WriteLine(retxt)
                    retxt = "    <Naziv>aop-" & AOP.ToString.PadLeft(4, "0") & "-4</Naziv>"
                    writer.WriteLine(retxt)
                    retxt = "    <Vrednosti/>"
                    writer.WriteLine(retxt)
                    retxt = "  </TekstualnoPolje>"
                    writer.WriteLine(retxt)
                End If
            Next

            retxt = " </TekstualnaPoljaForme>"
            writer.WriteLine(retxt)
            retxt = "</FiForma>"
            writer.WriteLine(retxt)
            PictureBox1.Visible = True

            writer.Close()
            writer.Dispose()
        Next
    End Sub

    Private Sub CitajAop(ByVal Bilans As Integer, ByVal AOP As Integer)
        ' Defaults to skipping the row. Only a GkAop entry for this statement and AOP whose RB
        ' equals 1 keeps it, read from RedWc after CitajTabeluC fills mytableC.
        DaLiJeMikro = 1
        strSQL = "SELECT * FROM GkAop WHERE Bilans = " & Bilans & "  AND AOP = " & AOP
        CitajTabeluC(mytableC, strSQL, " ")
        If RedWc.Item("RB") = 1 Then DaLiJeMikro = 0
    End Sub

    Private Sub cmdOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOdustani.Click
        Me.Close()
    End Sub

    Private Sub frmGkBilansXML_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Hands the form to CloseMinForma before it is closed and disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Each resize is passed to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
