Imports System.Reflection

Public Class ResourcesTests

    ' The forms whose InitializeComponent reads icons, images or texts from their .resx.
    Private Shared ReadOnly FormeSaResursima As String() = (
        "Pocetna frmAnaliza frmEVRILIX frmEVRILIXPrijava frmFAIzvod frmFAKartica frmGkKnjizenje frmGkKontiranje " &
        "frmGkNalog frmGkSablon frmGkStampaDnevnika frmGkVezeO frmGridDok frmIzvestaji frmKaolin frmMagKartica " &
        "frmMagLagerL frmMagOtp frmMatArtiklaSif frmMatKomitent frmMatKomitentSif frmMatOpstina frmMatPorez frmMatSif " &
        "frmMatTb frmROBKalV frmRadnjeVraceniP frmRob frmRobAvans frmRobAvansUsluga frmRobDeklaracija frmRobFak " &
        "frmRobFakKO frmRobFakKredit frmRobFakOBRACUN frmRobFakUsluga frmRobGrfikArtikla frmRobIntRac frmRobKepuK " &
        "frmRobKepuL frmRobKnjigaK frmRobKnjigaL frmRobKnjigaP frmRobKpoU frmRobLDPo frmRobLagerL frmRobMedj " &
        "frmRobNiveAut frmRobNivelacija frmRobNormativ frmRobNormativSif frmRobPDVoKir frmRobPDVoKur frmRobParametri " &
        "frmRobParametriSif frmRobPrijemnice frmRobTrebovanja frmRobTros frmRobZRU").Split(" "c)

    <Fact>
    Public Sub FormeSeOtvarajuSaSvojimResursima()
        Dim program = GetType(Pocetna).Assembly
        Dim greske As New List(Of String)
        For Each ime In FormeSaResursima
            Try
                Using f = CType(Activator.CreateInstance(program.GetType("Brarimex." & ime, True)), Form)
                End Using
            Catch ex As Exception
                greske.Add(ime & ": " & ex.GetBaseException().Message)
            End Try
        Next
        Assert.Empty(greske)
    End Sub

    <Fact>
    Public Sub SveSlikeIzMyResourcesSeCitaju()
        Dim modul = GetType(Pocetna).Assembly.GetType("Brarimex.My.Resources.Resources", True)
        Dim slike = modul.GetProperties(BindingFlags.Static Or BindingFlags.NonPublic).
            Where(Function(p) p.PropertyType Is GetType(Bitmap) OrElse p.PropertyType Is GetType(Icon)).ToList()
        Assert.Equal(43, slike.Count)
        Assert.Empty(slike.Where(Function(p) p.GetValue(Nothing) Is Nothing).Select(Function(p) p.Name))
    End Sub

End Class
