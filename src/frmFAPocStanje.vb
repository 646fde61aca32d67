' Copies opening balances for the current company (vlngSIFRA_FIRME) from the previous year's
' EVRILIX<year-1>.mdb into the current year's GkAnalitika as entries with VD 150 and Nalog 1. The
' take-over button first reads any such existing entries and asks before deleting them. It then
' points the shared connection cnADONet1 at the previous year's database, reads source rows into a
' second table, and switches back to the current year to append the new rows through myAdapter1.
' Option1 carries over netted per-account totals; otherwise open due items from
' GkKarticaAnalDospelo are carried over one by one.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Brarimex.Mobule1
Public Class frmFAPocStanje

    ''' <summary>
    ''' Both status images start hidden, and cmdPreuzmi_Click shows one of them depending on how the
    ''' take-over ends: PictureBox1 on success, PictureBox2 when a repeat is declined.
    ''' </summary>
    Private Sub frmFAPocStanje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    Private Sub cmdPreuzmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreuzmi.Click

        ' myTable holds the current year's VD 150 / Nalog 1 rows and receives the new entries,
        ' while myTable1 holds the source rows read from the previous year.
        Dim myTable As New DataTable()
        Dim myTable1 As New DataTable()

        Dim strSQL1 As String
        ' This read comes before any other check, so the count examined below reflects whether
        ' opening entries already exist for this company.
        strSQL1 = "SELECT * FROM GkAnalitika WHERE Firma = " & vlngSIFRA_FIRME & " AND VD = 150 AND Nalog = 1"
        Call CitajTabelu1(myTable, strSQL1, " ")

        Dim tempRow1 As DataRow
        Dim tempRow As DataRow

        Dim strKonto As String
        Dim curRate As Decimal
        Dim i As Integer


        ' Both databases are found by year in the same folder strDIR. Without the previous year's
        ' file there is nothing to carry over, and the exit happens before anything is deleted.
        If Not System.IO.File.Exists(strDIR & "\EVRILIX" & (Godina - 1) & ".mdb") Then
            VB.MsgBox("Ne posotoji baza podataka za PRETHODNU godinu !", MsgBoxStyle.Information, "Obavestenje")
            Exit Sub
        End If

        ' A nonzero count means opening entries were already taken over. Answering No leaves them
        ' intact, while Yes removes them so the new run does not add duplicates.
        If BrojRedovaW1 > 0 Then
            If VB.MsgBox("Pocetno stanje je vec jednom preuzeto, ZALITE LI PONOVNO PREUZIMANJE ? ", MsgBoxStyle.YesNo, "UPOZORENJE !") = vbNo Then
                PictureBox2.Visible = True
                Exit Sub
            Else
                ' The DELETE uses the same company, VD and Nalog filter as the read above, so it
                ' removes only earlier opening entries for this company.
                strSQL1 = "DELETE * FROM GkAnalitika WHERE Firma = " & vlngSIFRA_FIRME & " AND VD = 150 AND Nalog = 1"
                Call CitajTabelu1(myTable, strSQL1, " ")
            End If
        End If

        ' Otvaram bazu za PRETHODNU godinu 
        Dim Godinica As Integer
        Dim putDire As String


        Godinica = Godina - 1
        ' The current-year connection must be closed before putD points at the previous year's
        ' EVRILIX<year-1>.mdb and the database is reopened.
        cnADONet1.Close()

        putDire = strDIR & "\EVRILIX" & Godinica & ".mdb"
        ' putD is the shared path that OtvoriBazu opens, so it has to be set before that call.
        putD = putDire
        If Not System.IO.File.Exists(putD) Then
            VB.MsgBox("Ne posotoji baza podataka za PRETHODNU godinu !", MsgBoxStyle.Information, "Obavestenje")
            Exit Sub
        End If

        Call OtvoriBazu()

        ' Otvaram konta za prethodnu godinu
        If Option1.Checked = True Then
            ' Grouping by account, analytic code and currency turns each group into at most one
            ' opening row. Domestic and currency debit and credit are summed separately.
            strSQL = "SELECT Konto, SifAnal, SUM(Dug) AS [Duguje], SUM(Pot) AS [Potrazuje], SifVal, SUM(ValDug) AS ValDug, SUM(ValPot) AS ValPot " & _
                       "FROM GKKarticaAnal WHERE Firma =" & vlngSIFRA_FIRME & " GROUP BY Konto, SifAnal, SifVal"
            Call CitajTabelu(myTable1, strSQL, " ")
        Else
            ' Only documents whose due amount differs from the unpaid-due amount are read. Each
            ' one becomes its own opening row.
            strSQL = "SELECT * FROM GkKarticaAnalDospelo WHERE Firma=" & vlngSIFRA_FIRME & " and  GkKarticaAnalDospelo.Dospelo  <>  GkKarticaAnalDospelo.DospeloANePlaceno   ORDER BY Konto, SifAnal, SifVal"
            Call CitajTabelu(myTable1, strSQL, " ")
        End If

        ' The source rows stay in myTable1 after this close, and the connection is then pointed
        ' back at the current year's file.
        cnADONet1.Close()

        putDire = strDIR & "\EVRILIX" & Godina & ".mdb"
        putD = putDire
        Call OtvoriBazu()

        If Option1.Checked = True Then
            strKonto = "SELECT * FROM GKAnalitika WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd = 150 AND Nalog = 1"
            ' The target rows are read again now that the current-year database is open, and the
            ' new rows are added to this table.
            Call CitajTabelu1(myTable, strKonto, " ")
            ' NajRB numbers the new rows 1, 2, 3 and so on in RB, restarting at 1 on each
            ' take-over.
            NajRB = 0

            ' The loop bound has to match the number of rows in myTable1.
            For i = 0 To BrojRedovaW - 1 'Brojredova(nasli u Cititabelu(Table1)
                tempRow = myTable1.Rows(i)
                ' A group whose debit equals its credit has a zero balance and produces no row.
                If tempRow.Item("Duguje") <> tempRow.Item("Potrazuje") Then
                    tempRow1 = myTable.NewRow
                    With tempRow1
                        .Item("Firma") = vlngSIFRA_FIRME
                        .Item("Konto") = tempRow.Item("Konto")
                        .Item("SifAnal") = tempRow.Item("SifAnal")
                        .Item("Vd") = 150
                        .Item("Nalog") = 1
                        NajRB = NajRB + 1
                        .Item("RB") = NajRB
                        ' Month and day are both 01, so the string parses the same under either
                        ' day/month order.
                        .Item("DatumNal") = DateValue("01/01/" & Godina)
                        ' Only the net balance goes over, on the larger side. Duguje 1500 and
                        ' Potrazuje 400 give Dug 1100 and Pot 0, while Duguje 300 and Potrazuje
                        ' 800 give Pot 500 and Dug 0.
                        If tempRow.Item("Duguje") > tempRow.Item("Potrazuje") Then
                            .Item("Pot") = 0
                            .Item("Dug") = tempRow.Item("Duguje") - tempRow.Item("Potrazuje")
                        Else
                            .Item("Pot") = tempRow.Item("Potrazuje") - tempRow.Item("Duguje")
                            .Item("Dug") = 0
                        End If

                        .Item("DatumDok") = DateValue("01/01/" & Godina)

                        .Item("BrDok") = "Pocetno Stanje"

                        .Item("DatumVal") = DBNull.Value
                        .Item("ProtuStav") = ""
                        .Item("Indikator") = 1

                        .Item("SifVal") = tempRow.Item("SifVal")
                        .Item("ValDug") = 0
                        .Item("ValPot") = 0

                        ' The currency side follows the domestic comparison rather than ValDug
                        ' against ValPot, so the currency amount lands on the same side as the
                        ' domestic one.
                        If tempRow.Item("Duguje") > tempRow.Item("Potrazuje") Then
                            .Item("ValPot") = 0
                            .Item("ValDug") = tempRow.Item("ValDug") - tempRow.Item("ValPot")
                        Else
                            .Item("ValPot") = tempRow.Item("ValPot") - tempRow.Item("ValDug")
                            .Item("ValDug") = 0
                        End If
                        .Item("Kurs") = 0
                        .Item("Datum") = Now
                        .Item("Korisnik") = vstrKORISNIK
                    End With

                    myTable.Rows.Add(tempRow1)
                    ' Update runs after every added row, so each row is written as it is created
                    ' rather than all at once after the loop.
                    myAdapter1.Update(myTable)
                End If
            Next

        Else
            strKonto = "SELECT * FROM GKAnalitika WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd = 150 AND Nalog = 1"
            Call CitajTabelu1(myTable, strKonto, " ")
            NajRB = 0


            For i = 0 To BrojRedovaW - 1
                tempRow = myTable1.Rows(i)
                tempRow1 = myTable.NewRow

                ' curRate is the due amount minus the unpaid-due amount: Dospelo 1000 and
                ' DospeloANePlaceno 250 give 750.
                curRate = tempRow.Item("Dospelo") - tempRow.Item("DospeloANePlaceno")

                With tempRow1
                    .Item("Firma") = vlngSIFRA_FIRME
                    .Item("Konto") = tempRow.Item("Konto")
                    .Item("SifAnal") = tempRow.Item("SifAnal")
                    .Item("Vd") = 150
                    .Item("Nalog") = 1
                    NajRB = NajRB + 1

                    .Item("RB") = NajRB

                    .Item("DatumNal") = DateValue("01/01/" & Godina)

                    ' Any nonzero source Dug puts curRate on the debit side; otherwise it goes on
                    ' the credit side.
                    If tempRow.Item("Dug") <> 0 Then
                        .Item("Pot") = 0
                        .Item("Dug") = curRate
                    Else
                        .Item("Pot") = curRate
                        .Item("Dug") = 0
                    End If

                    ' Unlike the totals branch, this branch keeps the original document date,
                    ' number and value date, so each open item stays identifiable.
                    .Item("DatumDok") = tempRow.Item("DatumDok")
                    .Item("BrDok") = tempRow.Item("BrDok")
                    .Item("DatumVal") = tempRow.Item("DatumVal")
                    .Item("ProtuStav") = ""
                    .Item("Indikator") = 1
                    .Item("SifVal") = tempRow.Item("SifVal")
                    .Item("ValDug") = 0
                    .Item("ValPot") = 0

                    ' Here the currency side comes from comparing the currency amounts themselves,
                    ' so ValDug 40 and ValPot 10 give ValDug 30.
                    If tempRow.Item("ValDug") > tempRow.Item("ValPot") Then
                        .Item("ValPot") = 0
                        .Item("ValDug") = tempRow.Item("ValDug") - tempRow.Item("ValPot")
                    Else
                        .Item("ValPot") = tempRow.Item("ValPot") - tempRow.Item("ValDug")
                        .Item("ValDug") = 0
                    End If
                    .Item("Kurs") = 0
                    .Item("Datum") = Now
                    .Item("Korisnik") = vstrKORISNIK
                End With

                myTable.Rows.Add(tempRow1)
                myAdapter1.Update(myTable)
            Next
        End If

        PictureBox1.Visible = True
        ' Disabling the button prevents a second run from this form instance.
        cmdPreuzmi.Enabled = False
        cmdKraj.Focus()

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub


    Private Sub frmFAPocStanje_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs while the form still exists, before Dispose.
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize is handed to MinMaxForma with this form.
        Call MinMaxForma(Me)
    End Sub
End Class
