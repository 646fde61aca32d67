''' <summary>
''' Turns the template rows stored in RobFakGen for the current firm and warehouse into invoice rows
''' in RobFak. The user enters a document number, an invoice date that may not be before today and a
''' number of days until payment is due. Generation is enabled only after the days field is
''' confirmed. The generate loop reads the template rows sorted by client, shipment code and
''' article, and takes a new document number whenever the client or shipment code changes. For each
''' row it computes amounts in Racun, fills the shared price record in NapuniCenu, updates stock and
''' writes the row at once, with form-level fields carrying dates and amounts between these steps.
''' </summary>
Public Class frmRobFakGenObr
    Dim BrojRedova, BrojRedovaC As Integer
    ''' <summary>
    ''' DatKal1 is the invoice date and DatKal2 the due date, both kept as month/day/year strings so
    ''' that DateValue can read them later.
    ''' </summary>
    Dim DatKal1, DatKal2 As String
    Dim myTable1 As New DataTable 'unutrasnja pomocna tabela => RobFak
    Dim myTableM As New DataTable
    Dim myTableC As New DataTable
    Dim gSQL, cSQL As String
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim TekuciRed As Integer
    Dim Red1, RedM, Redc As DataRow
    ''' <summary>
    ''' Racun fills these before each row is built: BFV is quantity times price, Rabat the discount
    ''' amount, NFV the net value, and VBP the gross value.
    ''' </summary>
    Dim DANA, RadnaCena, Taksa, Zavisni, BFV, Rabat, Rabat2, NFV, FZU As Double
    Dim IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, Marza, VBP, VpCena, VpVrednost As Double
    Private Sub frmRobFakGenObr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdGenerisi.Enabled = False
        PictureBox1.Visible = False
    End Sub

    Private Sub frmRobFakGenObr_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Sets the shared form and table names used by common routines, proposes the next document
        ' number, then runs the Enter handler directly so T0 starts highlighted.
        NazivForme = Me
        vTabela = "RobFakGen"
        vTabelaP = "RobFakGen"
        Najveca("RobFak", vlngSIFRA_RAC)
        T0.Text = PredlozenBroj
        T1_Enter(T0, Nothing)
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T0.KeyDown, T1.KeyDown, T3.KeyDown, T0.KeyDown
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        ' Enter checks the current field and moves on with Skok only when it is valid. Escape
        ' closes the form only from T1, while F12 closes it from any field.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T0"
                        If Not IsNumeric(Val(T0.Text)) Then Exit Sub  '//// SPECIFICITET - PREDLOZI SE SLEDECI BROJ
                        ' A positive number prefills today's date, with the year stored as two
                        ' digits (year minus 2000).
                        If Val(StojiNaTB.Text) > 0 Then
                            T1.Text = Today.Day
                            T2.Text = Today.Month
                            T3.Text = Today.Year - 2000
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T1"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        ' An invalid date, or one earlier than today, leaves focus in T3 until it
                        ' is corrected.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If IsDate(DatKal1) = False Then
                            Exit Sub
                        ElseIf DateValue(DatKal1) < Today Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' The due date is DatKal1 plus DANA days. danmesgod splits it into dd, mm
                        ' and gg, which are stored month first in DatKal2 but shown day first in
                        ' lb6.
                        DANA = Val(StojiNaTB.Text)
                        Dim d As Date = DateAdd("d", DANA, DatKal1)
                        Dim D1 As String = d
                        danmesgod(D1, dd, mm, gg)
                        d = D1
                        DatKal2 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        ' Disabling T4 fixes the days value once generation has been made
                        ' available.
                        T4.Enabled = False
                        cmdGenerisi.Enabled = True
                        cmdGenerisi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
                '-----
            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                End Select
                '-----
            Case System.Windows.Forms.Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case System.Windows.Forms.Keys.F12
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Puts the highest BrojDokumenta for the firm and given warehouse, plus one, into
    ''' PredlozenBroj, or 1 when no row exists; for example, a maximum of 41 gives 42.
    ''' </summary>
    Sub Najveca(ByVal Tabela As String, ByVal Magacin As Long)
        Dim myTabelan As New DataTable
        Dim NData As DataRow
        strSQL = "SELECT MAX(" & "BrojDokumenta" & ") AS [NajvecaSifra]" & " FROM " & Tabela & " WHERE " & "Firma" & "= " & vlngSIFRA_FIRME & " AND Magacin" & "= " & Magacin & ""
        CitajTabeluCm(myTabelan, strSQL, " ")
        NData = RedWcm
        If IsDBNull(NData("NajvecaSifra")) Then
            PredlozenBroj = 1
        Else
            PredlozenBroj = NData("NajvecaSifra") + 1
        End If
    End Sub

    Private Sub cmdGenerisi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGenerisi.Click
        Dim i, j, k As Integer
        cSQL = "SELECT * FROM RobFakGen WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " ORDER BY SifKomitenta, SifraOtpreme, SifArtikla"
        CitajTabeluC(myTableC, cSQL, " ")
        BrojRedovaC = BrojRedovaWc
        Redc = RedWc
        ' The loop bound comes from BrojRedovaWc, which CitajTabeluC sets for the rows just read.
        For i = 0 To BrojRedovaWc - 1
            Redc = myTableC.Rows(i)
            ' j and k hold the previous row's client and shipment codes and start at zero. A
            ' change in either one starts a new document.
            If Not (j = CInt(Redc("SifKomitenta"))) Or Not (k = CInt(Redc("SifraOtpreme"))) Then
                ' Each earlier row has already been written, so Najveca returns the next free
                ' number, and reloading myTable1 for that number gives the table that new rows are
                ' added to.
                Najveca("RobFak", vlngSIFRA_RAC)
                gSQL = "SELECT * FROM RobFak WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta = " & PredlozenBroj & " ORDER BY RB"
                CitajTabelu1(myTable1, gSQL, " ")
            End If

            j = Redc("SifKomitenta")
            k = Redc("SifraOtpreme")
            Red1 = myTable1.NewRow

            ' ArtCit reads the article and sets vintTb, and TbCit is then called with it. Racun
            ' must come after both because it uses pp.
            strSifra_cit = Redc("SifArtikla")
            ArtCit()
            strSifra_cit = vintTb
            TbCit()
            Racun()
            With Red1
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = PredlozenBroj
                ' NajveciRB supplies the next row number (NajRB) within this document.
                NajveciRB("RobFak", vlngSIFRA_RAC, PredlozenBroj)
                .Item("RB") = NajRB
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = " "
                .Item("Konto") = Redc("Konto")
                .Item("Vd") = 20
                .Item("Nalog") = Now.Month
                .Item("Vp") = 70
                .Item("SifKomitenta") = Redc("SifKomitenta")
                .Item("BrojOtpremnice") = ""
                .Item("DatumOtpremnice") = DateValue(DatKal1)
                .Item("SifraOtpreme") = Redc("SifraOtpreme")
                .Item("Napomena") = Redc("Napomena")
                .Item("NacinPlacanja") = ""
                .Item("Dana") = DANA
                .Item("DatumValute") = DateValue(DatKal2)
                .Item("IndPor") = 0
                .Item("Sifarnik") = Redc("Sifarnik")
                .Item("SifArtikla") = Redc("SifArtikla")
                .Item("Kolicina") = Redc("Kolicina")
                .Item("Cena") = Redc("Cena")
                .Item("VPVrednost") = BFV
                .Item("Rabat") = Redc("Rabat")
                .Item("RabatIznos") = Rabat
                .Item("ZavisniTrosakJM") = 0
                .Item("ZavisniTrosakIznos") = 0
                .Item("NetoVrednost") = CDec(NFV)
                .Item("Tb") = vintTb
                .Item("SifraPoreza1") = Val(po(1))
                .Item("Por1") = Val(pp(1))
                .Item("Por1Iznos") = IznosP1
                .Item("SifraPoreza2") = po(2)
                .Item("Por2") = pp(2)
                .Item("Por2Iznos") = IznosP2
                .Item("SifraPoreza3") = po(3)
                .Item("Por3") = pp(3)
                .Item("Por3Iznos") = IznosP3
                ' The fourth tax slot holds the currency code, rate and currency amount.
                .Item("SifraPoreza4") = vSifValute
                .Item("Por4") = vKurs
                .Item("Por4Iznos") = vRacunValuta
                .Item("BrutoVrednost") = CDec(VBP)
                .Item("DanaP") = 0
                .Item("AvansnaS") = 0
                .Item("NabavnaCena") = vCenaNabavna
                .Item("DatumS") = Now()
                .Item("Korisnik") = vstrKORISNIK
                .Item("NazivTabele") = vTabela
                .Item("Proknjizen") = False

            End With
            ' NapuniCenu reads PaziMag and PaziKonto, so they must be set first.
            PaziMag = vlngSIFRA_RAC : PaziKonto = Redc("Konto")
            NapuniCenu()

            ' Stock is changed from the shared record c before the row is added and written. If
            ' writing fails the form closes and the loop stops, and rows written before that
            ' remain.
            IzmenaLagera("+")
            myTable1.Rows.Add(Red1)

            Gre = 0
            FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub
        Next i
        ' Shows the last document number used.
        T0.Text = PredlozenBroj
        PictureBox1.Visible = True
        cmdGenerisi.Enabled = False
        cmdKraj.Focus()
    End Sub
    ''' <summary>
    ''' Fills the shared record c as an outgoing movement of the row's quantity, valued at
    ''' VpVrednost. When vNabavnaCena is set it is valued at quantity times purchase price instead,
    ''' so 3 units at 12.5 give 37.50. Lager becomes false only when AvansnaS is 1.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            Lager = True
            If Val(.Item("AvansnaS")) = 1 Then Lager = False
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = 0
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Izlaz = .Item("Kolicina")
            c.Ulaz = 0
            c.Pot = .Item("VpVrednost")
            If vNabavnaCena Then
                c.Pot = Format(.Item("Kolicina") * vCenaNabavna, "0.00")
            End If
            c.Dug = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Postoji = False
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub
    ''' <summary>
    ''' Reads the current price for the template row's account and article, and falls back to
    ''' PlanskaCena when it is zero.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = vlngSIFRA_RAC
        c.Konto = Redc("Konto")
        c.SifArtikla = Redc("SifArtikla")
        CitajCenu()
        If vCena = 0 Then vCena = PlanskaCena
    End Sub
    ''' <summary>
    ''' Worked example outside MP: 4 units at 25 give BFV 100.00, and a 10 percent discount gives
    ''' Rabat 10.00 and NFV 90.00. A 20 percent rate in pp(1) then gives IznosP1 18.00 and VBP
    ''' 108.00. Every amount is rounded to two decimals through Format.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0
        NFV = 0
        BFV = 0
        Porezi = 0
        Rabat = 0
        Rabat2 = 0
        IznosP1 = 0
        IznosP2 = 0
        IznosP3 = 0
        IznosP4 = 0
        VBP = 0
        VpCena = 0
        With Redc

            RadnaCena = .Item("Cena")
        End With
        BFV = Format(Redc("Kolicina") * RadnaCena, "0.00")
        Rabat = Format((BFV * Redc("Rabat")) / 100, "0.00")
        NFV = BFV - Rabat

        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then
            Else
                ' For MP prices that include tax, tax is taken out of the net value: 90 with taxes
                ' totalling 20 gives 90/120*100 = 75.00. This happens only when the firm is a tax
                ' payer.
                NFV = Format((NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100), "0.00")
            End If
        End If

        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        Porezi = (IznosP1 + IznosP2 + IznosP3 + IznosP4)

        ' Taxes are zeroed when the firm is not a tax payer or the client is marked OS. Gross and
        ' net values are still computed.
        If vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
            Porezi = 0
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        ' For MP the gross value is BFV less the discount, and the net value is that minus the taxes.
        If vRacInd1 = "MP" Then
            VBP = BFV - Rabat
            NFV = VBP - Porezi
        Else
            ' Rabat2 is reset to zero at the start and never changed here, so it subtracts
            ' nothing.
            VBP = (BFV - Rabat - Rabat2 + Porezi)
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T0.Enter, T4.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ' Selecting all the text lets typing replace the value. The yellow color marks the active
        ' box, and StojiNaTB records it for the Leave handler.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T0.Leave, T4.Leave
        StojiNaTB.BackColor = Color.White
        ' The box being left is stored in vintIndexTB.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobFakGenObr_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is deregistered through CloseMinForma before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
End Class
