' Posts the newest unposted work order of the current firm and warehouse into a new material
' requisition and updates stock for it. Load finds that order, its month and materials warehouse,
' and the next requisition number. Knjizi_Click passes these values as positional parameters to
' two stored procedures and marks the order as posted. It then reads back the requisition rows and
' runs CitCenu, NapuniCenu and IzmenaLagera on each one.
Imports System.Data.OleDb

Public Class frmRobRadniNKnjizi
    Dim myTable As New DataTable
    Dim MyTable1 As New DataTable
    Dim myTableC As New DataTable
    Dim BrojRN, Nalog, BrojTreb, MagMat As Integer
    Private Sub frmRobRadniNKnjizi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The subquery picks the highest unposted document number, and the outer max() always
        ' yields one row, with nulls when no unposted order exists; the two ? placeholders
        ' correspond to the firm and warehouse values given to CitajTabeluP.
        strSQL = "SELECT max(BrojDokumenta)as BrojRN, max(DatDokumenta) as Dat, max(MagacinMaterijala) as MagMat FROM RobRadniNalog WHERE " & _
        "Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & _
        " AND Proknjizen = False AND BrojDokumenta = (SELECT max(BrojDokumenta) FROM RobRadniNalog WHERE " & _
        "Firma = ? AND Magacin = ? AND Proknjizen = False)"
        CitajTabeluP(myTableC, strSQL, vlngSIFRA_FIRME, vlngSIFRA_RAC)
        RedWc = myTableC.Rows(0)
        If IsDBNull(RedWc.Item("BrojRN")) Then
            MsgBox("Nema ne proknjizenih radnih naloga ", MsgBoxStyle.Information, "Upozorenje")
            Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel)) ' closed from ShowDialog's loop, as in frmGridDok
        Else
            ' Nalog is the month number of the order's date, for example 3 for a March date, and
            ' is later sent as P3.
            Nalog = Month(RedWc.Item("Dat"))
            BrojRN = RedWc.Item("BrojRN")
            MagMat = RedWc.Item("MagMat")
            T1.Text = BrojRN
            strSQL = "SELECT max(BrojDokumenta)as Broj FROM RobTrebovanja WHERE " & _
            "Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & MagMat
            CitajTabelu1(MyTable1, strSQL, " ")
            ' A null max means the materials warehouse has no requisitions yet, so numbering
            ' starts at 1; otherwise the next number is one above the highest, so 41 gives 42.
            If IsDBNull(RedW1.Item("Broj")) Then
                BrojTreb = 1
            Else
                BrojTreb = RedW1.Item("Broj") + 1
            End If
            Label4.Text = BrojTreb
        End If

    End Sub


    Private Sub Knjizi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Knjizi.Click
        ' OleDb binds parameters by position, not by name, so the add order P1 to P4 (firm, work
        ' order number, month, requisition number) is the order the stored procedures receive
        ' them.
        mySelectComand.Parameters.Clear()

        Dim MagacinFirmeParam As New OleDbParameter
        With MagacinFirmeParam
            .ParameterName = "P1"
            .OleDbType = OleDbType.Integer
            .Size = 4
            .Value = vlngSIFRA_FIRME
        End With
        mySelectComand.Parameters.Add(MagacinFirmeParam)

        Dim BrojRNParam As New OleDbParameter
        With BrojRNParam
            .ParameterName = "P2"
            .OleDbType = OleDbType.Integer
            .Value = BrojRN
        End With
        mySelectComand.Parameters.Add(BrojRNParam)

        Dim NalogParam As New OleDbParameter
        With NalogParam
            .ParameterName = "P3"
            .OleDbType = OleDbType.Integer
            .Value = Nalog
        End With
        mySelectComand.Parameters.Add(NalogParam)

        Dim BrojParam As New OleDbParameter
        With BrojParam
            .ParameterName = "P4"
            .OleDbType = OleDbType.Integer
            .Value = BrojTreb
        End With
        mySelectComand.Parameters.Add(BrojParam)
        'P1,P2,P3,P4

        mySelectComand.Connection = cnADONet1
        ' RobTrebovanjaPom is emptied before the procedures run; the parameters stay attached to
        ' the command, but this statement has no placeholders.
        mySelectComand.CommandText = "DELETE * FROM RobTrebovanjaPom"
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "ProknjiziRadniNalogUTrebovanja"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "ProknjiziRadniNalogUTrebovanja1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        ' Once the order is marked as posted, Load no longer finds it as the newest unposted
        ' order.
        mySelectComand.CommandText = "UPDATE RobRadniNalog SET Proknjizen = True " & _
        " WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & _
        " AND BrojDokumenta =" & BrojRN

        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery()

        strSQL = "SELECT * FROM RobTrebovanja WHERE " & _
        "Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & MagMat & _
        " AND BrojDokumenta = " & BrojTreb
        CitajTabelu(myTable, strSQL, " ")
        If IsDBNull(RedW.Item("Firma")) Then
            MsgBox("Nema podataka u trbovanju ", MsgBoxStyle.Information, "Upozorenje")
            Me.Close()
        End If
        Dim JJ As Integer

        ' For each requisition row, CitCenu sets the key fields of c and calls CitajCenu.
        ' NapuniCenu then fills c with the movement, and IzmenaLagera is called with "+".
        For JJ = 0 To BrojRedovaW - 1
            RedW = myTable.Rows(JJ)
            CitCenu()
            NapuniCenu()
            IzmenaLagera("+")
        Next JJ
        Kraj.Focus()
        ' Disabling the button keeps this form from posting the same numbers a second time.
        Knjizi.Enabled = False

    End Sub
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = RedW.Item("Magacin")
        c.Konto = RedW.Item("Konto")
        c.SifArtikla = RedW.Item("SifArtikla")
        CitajCenu()
    End Sub
    ''' <summary>
    ''' The row's quantity goes to Izlaz and its purchase value to Pot, while every receiving and
    ''' margin field is zeroed and Postoji is set to False.
    ''' </summary>
    Private Sub NapuniCenu()
        With RedW
            c.Firma = .Item("Firma")
            c.Magacin = .Item("Magacin")
            c.Konto = .Item("Konto")
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = 0
            c.Postoji = False
            c.Izlaz = .Item("Kolicina")
            c.Dug = 0
            c.Pot = .Item("NabVrednost")
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With

    End Sub
    Private Sub Kraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobRadniNKnjizi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
