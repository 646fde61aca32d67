''' <summary>
''' The VAT book processing that runs the saved queries RobKir* and RobKur*
''' (src/Baza/upiti-queries-pdv.sql): documents of the period become lines of RobPDVKir / RobPDVKur.
''' </summary>
Public Class UpitiPdvTests

    Private Shared Sub Obradi(ByVal f As Form)
        TestDb.Prikazi(f)
        TestDb.Pozovi(f, "cmdObradi_Click")
        f.Close()
    End Sub

    ''' <summary>
    ''' An invoice with a line of each rate and an export invoice give one book line each, with the
    ''' customer's name; an invoice of the year before stays out.
    ''' </summary>
    <Fact>
    Public Sub KnjigaIzlaznihRacunaSabiraFakturePoStopama()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv, Mesto, PIB, PDV) VALUES (501, 'Kupac', 'Bar', '0201', 'DA')")
        Dim linija = "INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Vp, SifKomitenta, SifArtikla, Tb, NetoVrednost, Por1Iznos, AvansnaS) VALUES (?, ?, ?, ?, ?, ?, 501, 'A', ?, ?, ?, 0)"
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 4, 1, Today, 2, 1, 100, 20)
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 4, 2, Today, 2, 2, 50, 4)
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 5, 1, Today, 71, 1, 300, 0)
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 6, 1, Today.AddYears(-1), 2, 1, 70, 14)

        Obradi(New frmRobPDVoKir)

        Dim t = TestDb.Redovi("SELECT BrRacuna, Naziv, PrometBezPDVos, PDVos, PrometBezPDVps, PDVps, PrometInostranstvoSa FROM RobPDVKir WHERE Firma = ? ORDER BY BrRacuna", vlngSIFRA_FIRME)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal({"4", "Kupac", "100", "20", "50", "4", "0"}, t.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
        Assert.Equal({"5", "Kupac", "0", "0", "0", "0", "300"}, t.Rows(1).ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    ''' <summary>
    ''' A calculation from a VAT payer goes to the general-rate columns under the supplier's invoice
    ''' number; an import (Vp 13) goes to the import columns.
    ''' </summary>
    <Fact>
    Public Sub KnjigaUlaznihRacunaRazdvajaNabavkuIUvoz()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv, PDV) VALUES (502, 'Dobavljac', 'DA')")
        Dim linija = "INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Vp, SifKomitenta, BrojFakture, DatumFakture, SifArtikla, Tb, NabVrednost, ZavisniTrosakIznos, PPor1Iznos, IndPoreza, AvansnaS) VALUES (?, ?, ?, 1, ?, ?, 502, ?, ?, 'A', 1, ?, 0, ?, 0, 0)"
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 7, Today, 1, "F-7", Today, 100, 20)
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 8, Today, 13, "U-8", Today, 300, 60)

        Obradi(New frmRobPDVoKur)

        Dim t = TestDb.Redovi("SELECT BrRacuna, NabPDVos, PDVos, UvozBezPDV, UvozniPDV FROM RobPDVKur WHERE Firma = ? ORDER BY BrRacuna", vlngSIFRA_FIRME)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal({"F-7", "100", "20", "0", "0"}, t.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
        Assert.Equal({"U-8", "0", "0", "300", "60"}, t.Rows(1).ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub
End Class
