''' <summary>
''' The Windows locale calls at login and exit, answered under Mono by the stand-in in stubs/winapi.
''' </summary>
Public Class WinApiTests

    ''' <summary>The user's short date format, as the system keeps it.</summary>
    Private Shared Function KratakDatum() As String
        Dim s As String = Space$(80)
        Dim n As Integer = GetLocaleInfo(GetSystemDefaultLCID(), LOCALE_SSHORTDATE, s, Len(s))
        Return Left(s, n - 1)
    End Function

    <Fact>
    Public Sub PrijavaPostavljaFormatDatumaAZatvaranjeMenijaVracaZatecen()
        SetLocaleInfo(GetSystemDefaultLCID(), LOCALE_SSHORTDATE, "dd.MM.yyyy")
        Dim f = TestDb.OtvoriPrijavu()
        Assert.True(IsDate("12/31/01"))
        Assert.Equal("M/d/yyyy", KratakDatum())
        TestDb.Prijavi()
        Dim meni As New frmEVRILIX
        meni.Show()
        meni.Close()
        Assert.Equal("dd.MM.yyyy", KratakDatum())
        f.Close()
    End Sub
End Class
