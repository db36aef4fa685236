''' <summary>
''' Checks the view and unit tables filled when the main window loads, then the order in which
''' VueSuivante walks the views and switches the timer delay in each scrolling mode.
''' </summary>
Public Class DonneesTests
    <Fact>
    Sub LesVuesEtLesUnitesSontLuesParInitialisations()
        FenChargee()

        For i = 0 To NbrImg
            ' Column 0 of TxtImg holds index minus 16, so index 0 is view -16 and index 16 is view
            ' 0, and column 2 names an image that must exist in RepImg.
            Assert.Equal(CStr(i - 16), TxtImg(0, i))
            Assert.True(IO.File.Exists(RepImg & TxtImg(2, i)), TxtImg(2, i))
        Next
        Assert.Equal("Img-16.jpg", TxtImg(2, 0))
        Assert.Equal("Img0.jpg", TxtImg(2, 16))
        Assert.Equal("Img+7_Fr.jpg", TxtImg(2, 23))
        Assert.Equal("Un homme" & vbNewLine & "(1 mètre)", TxtImg(1, 16))
        For Each Fichier In {RepImg & TxtMsg("ImgDebut"), RepImg & TxtMsg("ImgFin"), LitInit("FichEtoiles")}
            Assert.True(IO.File.Exists(Fichier), Fichier)
        Next
        Assert.Equal({"1057", "16", "1", "année-lumière", "light-year", "années-lumière", "light-years"},
                     Enumerable.Range(0, 7).Select(Function(Col) TabUnit(Col, 15)))
        Assert.Equal("brasse", TabUnit(3, NbrUni))
    End Sub

    ' Suite des vues de VueSuivante depuis ImgDeb jusqu'à ImgFin : "a>b" pour les vues de a à b,
    ' puis les vues où le délai passe au rapide (R) ou revient au normal (N).
    <Theory>
    <InlineData(1, "0>-16 -15>27 26>0 F", "-14R 1N 25R")>
    <InlineData(2, "0>27 26>-16 -15>0 F", "25R -1N -14R")>
    <InlineData(3, "-16>27 26>-16 F", "25R")>
    <InlineData(4, "27>-16 -15>27 F", "-14R")>
    <InlineData(5, "0>27 26>0 F", "27R")>
    <InlineData(6, "0>-16 -15>0 F", "-16R")>
    Sub VueSuivanteDonneLOrdreDesVuesDansChaqueMode(Mode As Integer, Vues As String, Delais As String)
        FenChargee()
        FenImg().Show()
        ModeDef = Mode
        NumVueSuite = ImgDeb
        ' 10000 is taken as the normal delay: a change away from it is logged as R, and a change
        ' from another value as N.
        FenImg().Temporisation.Interval = 10000
        Dim Suite As New List(Of Integer), Changements As New List(Of String)
        Do
            Dim Avant = FenImg().Temporisation.Interval
            VueSuivante()
            Suite.Add(NumVueSuite)
            If FenImg().Temporisation.Interval <> Avant Then Changements.Add(NumVueSuite & If(Avant = 10000, "R", "N"))
        Loop Until NumVueSuite = ImgFin Or Suite.Count > 200

        ' Each "a>b" expands to every view from a to b inclusive, stepping by the sign of b - a,
        ' so "26>0" gives 27 views, 26 down to 0, and "F" adds ImgFin once.
        Dim Attendu = From Plage In Vues.Split(" "c)
                      Let Bornes = If(Plage = "F", {ImgFin, ImgFin}, Plage.Split(">"c).Select(AddressOf Integer.Parse).ToArray())
                      From k In Enumerable.Range(0, Math.Abs(Bornes(1) - Bornes(0)) + 1)
                      Select Bornes(0) + k * Math.Sign(Bornes(1) - Bornes(0))
        Assert.Equal(Attendu, Suite)
        Assert.Equal(Delais, String.Join(" ", Changements))
    End Sub
End Class
