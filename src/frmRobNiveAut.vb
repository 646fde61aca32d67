''' <summary>
''' Finds stock rows in RobStanje whose computed level adjustment (Nivela) is not zero, using one of
''' three rules chosen by the radio buttons. It shows them in the grid with their total. It then
''' writes them as a new numbered document into RobOst, or RobOstM when TipObjekta is 4. cmdRadi
''' fills myTable1 and sets VrstaP, then locks the radio buttons. cmdUpisi reads the same myTable1
''' and checks the same radio button again, so locking keeps the loaded rows and the write rule in
''' step.
''' </summary>
Public Class frmRobNiveAut
    Private myTable1 As DataTable = New DataTable
    Private BrojRedova, VrstaP As Integer
    Private NivalacijaDug, NivalacijaPot As Double
    ''' <summary>
    ''' Runs on every activation, so returning to the form clears the grid, unlocks the mode choice
    ''' and forces a fresh cmdRadi before any write.
    ''' </summary>
    Private Sub frmRobNiveAut_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DataGridView1.DataSource = Nothing
        RadioButton1.Enabled = True
        RadioButton2.Enabled = True
        RadioButton3.Enabled = True
        cmdUpisi.Enabled = False

    End Sub

    Private Sub cmdRadi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRadi.Click
        Dim BrZapisa As Integer
        Dim UkupanIznos As Double
        ' Writing stays disabled unless this load returns rows, so no earlier or empty result can
        ' be written.
        cmdUpisi.Enabled = False
        If RadioButton1.Checked = True Then
            VrstaP = 44
            ' Example: Ulaz 10, Izlaz 4, Cena 2.5, Dug 20, Pot 8 gives Stanje 6, Saldo 12 and
            ' Nivela 6*2.5-12 = 3.00. Only rows in this Konto are taken, and the Konto quotes are
            ' doubled.
            strSQL = "SELECT RobStanje.SifArtikla, RobStanje.Cena, (RobStanje.Ulaz - RobStanje.Izlaz) as Stanje," & _
            " (RobStanje.Dug - RobStanje.Pot) as Saldo, " & _
            "round((RobStanje.Ulaz-RobStanje.Izlaz)*Cena-(RobStanje.Dug-RobStanje.Pot), 2) AS Nivela," & _
            " RobStanje.Firma, RobStanje.Magacin, RobStanje.Konto, RobStanje.Do FROM RobStanje WHERE Firma = " & _
            vlngSIFRA_FIRME & " AND Magacin = " & vlngSIFRA_RAC & " AND Konto = '" & _
            Replace(Konto, "'", "''") & "' AND (RobStanje.Ulaz) > 0 AND (RobStanje.Ulaz-RobStanje.Izlaz)>0 AND " & _
            "round((RobStanje.Ulaz-RobStanje.Izlaz)*Cena-(RobStanje.Dug-RobStanje.Pot), 2) <> 0"
            CitajTabelu1(myTable1, strSQL, " ")
        End If
        If RadioButton2.Checked = True Then
            VrstaP = 45
            ' Cena is the average Dug/Ulaz to 3 places, and the Ulaz>0 filter keeps a zero out of
            ' the divisor. Example: Dug 25, Ulaz 10, Izlaz 4, Pot 8 gives Cena 2.5 and Nivela
            ' 6*2.5-17 = -2.00.
            strSQL = "SELECT RobStanje.SifArtikla, round((RobStanje.Dug / RobStanje.Ulaz), 3) as Cena," & _
              " (RobStanje.Ulaz - RobStanje.Izlaz) as Stanje," & _
            " (RobStanje.Dug - RobStanje.Pot) as Saldo, " & _
             "round((RobStanje.Ulaz-RobStanje.Izlaz)* round((RobStanje.Dug / RobStanje.Ulaz), 3)-(RobStanje.Dug-RobStanje.Pot), 2) AS Nivela," & _
            " RobStanje.Firma, RobStanje.Magacin, RobStanje.Konto, RobStanje.Do FROM RobStanje WHERE Firma = " & _
            vlngSIFRA_FIRME & " AND Magacin = " & vlngSIFRA_RAC & _
            " AND (RobStanje.Ulaz-RobStanje.Izlaz)>0 AND (RobStanje.Ulaz)>0 AND " & _
            "round((RobStanje.Ulaz-RobStanje.Izlaz)* round((RobStanje.Dug / RobStanje.Ulaz), 3)-(RobStanje.Dug-RobStanje.Pot), 2) <> 0"
            CitajTabelu1(myTable1, strSQL, " ")
        End If
        If RadioButton3.Checked = True Then
            VrstaP = 46
            ' Takes only rows with no stock left, where Nivela is simply the remaining Dug-Pot
            ' balance.
            strSQL = "SELECT RobStanje.SifArtikla, RobStanje.Cena, (RobStanje.Ulaz - RobStanje.Izlaz) as Stanje," & _
            " (RobStanje.Dug - RobStanje.Pot) as Saldo, " & _
            "round((RobStanje.Dug-RobStanje.Pot), 2) AS Nivela," & _
            " RobStanje.Firma, RobStanje.Magacin, RobStanje.Konto, RobStanje.Do FROM RobStanje WHERE Firma = " & _
            vlngSIFRA_FIRME & " AND Magacin = " & vlngSIFRA_RAC & _
            " AND  (RobStanje.Ulaz-RobStanje.Izlaz)=0 AND (RobStanje.Dug)<>(RobStanje.Pot) AND " & _
            "round((RobStanje.Dug-RobStanje.Pot), 2) <> 0"
            CitajTabelu1(myTable1, strSQL, " ")
        End If
        ' When no radio button is checked, none of the queries above runs. When there are no rows,
        ' the grid and the buttons keep their state.
        If BrojRedovaW1 > 0 Then
            DataGridView1.DataSource = myTable1
            For BrZapisa = 0 To BrojRedovaW1 - 1
                ' Cell 4 is the Nivela column by its place in the SELECT lists.
                UkupanIznos = UkupanIznos + DataGridView1.Rows(BrZapisa).Cells(4).Value
            Next
            Label2.Text = Format(UkupanIznos, "##,##0.00")
            cmdUpisi.Enabled = True
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            RadioButton3.Enabled = False
        End If
    End Sub


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub cmdUpisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisi.Click
        Dim BrZapisa As Integer
        Dim Tabela, StrSql1 As String
        Dim myTable2 As New DataTable
        Dim NoviRed As DataRow
        Tabela = "RobOst"
        If TipObjekta = 4 Then
            Tabela = "RobOstM"
        End If
        ' The next document number is the highest existing BrojDokumenta plus one. An empty table
        ' yields NULL, so numbering starts at 1.
        StrSql1 = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM " & Tabela & " WHERE " & "Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & ""
        CitajTabeluC(myTable2, StrSql1, " ")
        BrojRedova = BrojRedovaWc
        With RedWc
            If IsDBNull(!NajvecaSifra) Then
                PredlozenBroj = 1
            Else
                PredlozenBroj = (!NajvecaSifra) + 1
            End If
        End With
        ' Filling myTable2 from the target table gives NewRow below that table's columns.
        StrSql1 = "SELECT * FROM " & Tabela & "  WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & PredlozenBroj & " ORDER BY RB"
        CitajTabeluC(myTable2, StrSql1, " ")
        BrojRedova = BrojRedovaW
        For BrZapisa = 0 To BrojRedovaW1 - 1
            Red = myTable1.Rows(BrZapisa)
            If RadioButton1.Checked = True Then
                NivalacijaPot = 0
                ' Each mode puts the amount on a different side. In mode 1 a positive Nivela is
                ' debit. In mode 2 the sign is flipped onto credit, so -2.00 becomes Pot 2. In
                ' mode 3 Nivela goes to credit as it stands.
                NivalacijaDug = Red!Nivela
            End If
            If RadioButton2.Checked = True Then
                NivalacijaPot = Red!Nivela * -1
                NivalacijaDug = 0
            End If
            If RadioButton3.Checked = True Then
                NivalacijaDug = 0
                NivalacijaPot = Red!Nivela
            End If
            NoviRed = myTable2.NewRow
            With NoviRed
                !Firma = vlngSIFRA_FIRME
                !Magacin = vlngSIFRA_RAC
                !BrojDokumenta = PredlozenBroj
                !RB = BrZapisa
                !DatDokumenta = Red!Do
                !BrojDokDrugi = " "
                !Konto = Red!Konto
                !Vd = 15
                !Nalog = Month(Red!Do)
                !Vp = VrstaP
                !SifKomitenta = 0
                !IndPor = 0
                !Sifarnik = vlngSifarnik
                !SifArtikla = Red!SifArtikla
                !Ulaz = 0
                !Izlaz = 0
                !Cena = Red!Cena
                !Dug = NivalacijaDug
                !Pot = NivalacijaPot

                ' The order matters. ArtCit runs first, then vintTb is reused as the key for
                ' TbCit, and only after that are vintTb, po and pp read into the row.
                strSifra_cit = Red!SifArtikla
                ArtCit()
                strSifra_cit = vintTb
                TbCit()
                !Tb = vintTb
                !SifraPoreza1 = Val(po(1))
                !Por1 = Val(pp(1))
                !Por1Iznos = 0
                !SifraPoreza2 = po(2)
                !Por2 = pp(2)
                !Por2Iznos = 0
                !SifraPoreza3 = po(3)
                !Por3 = pp(3)
                !Por3Iznos = 0
                !SifraPoreza4 = po(4)
                !Por4 = pp(4)
                !Por4Iznos = 0
                !BrutoVrednost = 0
                ' Only the RobOstM table gets these extra columns filled.
                If TipObjekta = 4 Then
                    !Indik = 0
                    !Mt = ""
                    !Objekat = ""
                End If
                !DatumS = Now
                !Korisnik = vstrKORISNIK
                !NazivTabele = Tabela
            End With
            myTable2.Rows.Add(NoviRed)
        Next
        ' All new rows are sent in one Update once the loop has finished. The message reports the
        ' number they were written under.
        myAdapterC.Update(myTable2)
        MsgBox("ZAVRSEN PREPIS!   NIVELACIJA JE U OSTALOM POD BROJEM   " & PredlozenBroj, MsgBoxStyle.OkOnly, "Prepis u Ostalo")
    End Sub

    Private Sub frmRobNiveAut_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is handed to CloseMinForma before it is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
