' Copies the current row RedCm into c, filling only the document fields, quantity and value and
' zeroing every price and margin field; the close button calls Close, and FormClosed, when
' vbooPostoji is set, re-reads item changes for RobFakIzvoz1Z and calls BrisiSve if BrojRedovaS is
' zero before releasing the form.
Partial Public Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    Private Sub NapuniCenu()
        With RedCm
            Lager = True

            c.Firma = .Item("Firma")
            c.Magacin = .Item("Magacin")
            c.Konto = .Item("Konto")
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = 0
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Izlaz = .Item("Kolicina")
            c.Pot = .Item("VpVrednost")

            c.Ulaz = 0
            c.Dug = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Postoji = False
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKorisnik

        End With
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Me.Close()

    End Sub

    Private Sub frmRobFakInos_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        vTabelaP = "RobFakIzvoz1Z"
        If vbooPostoji = True Then
            ' Izlaz is True only while CitajPromeneStavke runs and is reset immediately after it
            ' returns.
            Izlaz = True
            CitajPromeneStavke()
            Izlaz = False
            If BrojRedovaS = 0 Then BrisiSve()

        End If

        CloseMinForma(Me)

        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
