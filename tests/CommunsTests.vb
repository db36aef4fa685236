Imports System.Text.RegularExpressions

''' <summary>
''' Nothing in this class needs the two conversions in RenvoieNomLangage and ReperageNumLangage to
''' be undone by hand, because FenChargee deletes the ini file and every test starts from the
''' defaults again.
''' </summary>
Public Class CommunsTests
    <Fact>
    Sub UnParametreEcritEtSauvegardeSurvitAUnRedemarrage()
        FenChargee()
        EcritInit("ModeDefilement", "4")
        ' EcritInit only changes the in-memory dictionary, and SauvegardeParametresIni rewrites
        ' the whole ini file from it, so only values present at this call reach the restart.
        SauvegardeParametresIni()
        EcritInit("ModeDefilement", "2")        ' Non sauvegardé : perdu au redémarrage

        Dim Fen = Redemarrage()

        Assert.Equal("4", LitInit("ModeDefilement"))
        Assert.True(Fen.OptMode4.Checked)
    End Sub

    <Fact>
    Sub LaRemiseAZeroRameneLesValeursParDefaut()
        FenChargee()
        EcritInit("DelaiLong", "30")
        EcritInit("Langage", "2")
        SauvegardeParametresIni()

        ' ParametresValeursDefaut reloads the _def.ini file, which clears the dictionary and
        ' resets NumLangage from its Langage key, then overwrites the ini, so the saved 30 and 2
        ' are gone.
        ParametresValeursDefaut()
        Assert.Equal(1, NumLangage)
        Dim Fen = Redemarrage()

        Assert.Equal("10", Fen.Delai.Text)
        Assert.Equal("Démarrer", Fen.BtnDemarrer.Text)
    End Sub

    <Fact>
    Sub LaListeDesLangagesDeLaFenetreVersionChangeTousLesTextes()
        FenChargee()
        Dim Version = DimUniv.My.MyProject.Forms.FenVersion
        Version.Show()
        Assert.Equal({"FR - Français", "EN - English"}, Version.LstLangages.Items.Cast(Of String)())

        ' The list starts at field 1 of the first messages line, so list index 1 is field 2, and
        ' RenvoieNomLangage(2) gives back that same name.
        Version.LstLangages.SelectedIndex = 1
        Assert.Equal("Help", Version.ChkAide.Text)
        Assert.Equal("EN - English", RenvoieNomLangage(NumLangage))
        Version.BtnOK.PerformClick()
        Dim Fen = Redemarrage()

        Assert.Equal("Start", Fen.BtnDemarrer.Text)
        Assert.Equal("metre", Fen.UnitRef.Text)
        Assert.Contains("light-year", Fen.LstUnitOui.Items.Cast(Of String)())
        Assert.Equal("A man" & vbNewLine & "(1 metre)", RechValImg(0, 1))

        Version = DimUniv.My.MyProject.Forms.FenVersion
        Version.Show()
        Version.LstLangages.SelectedIndex = 0
        Version.BtnOK.PerformClick()
        Assert.Equal("Démarrer", Redemarrage().BtnDemarrer.Text)
    End Sub

    <Fact>
    Sub ChaqueCleDemandeeATxtMsgExisteDansChaqueLangage()
        FenChargee()
        ' The sources sit four folders above the test binaries, the same path Outils uses to copy
        ' the units file.
        Dim Src = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src")
        ' Only keys written as a literal inside TxtMsg("...") are found, and Distinct counts a key
        ' used in several places once.
        Dim Cles = From Fichier In IO.Directory.GetFiles(Src, "*.vb")
                   From Trouve As Match In Regex.Matches(IO.File.ReadAllText(Fichier), "TxtMsg\(""([^""]+)""\)")
                   Select Trouve.Groups(1).Value Distinct
        ' This count changes whenever a literal key is added to or removed from src, so it must
        ' follow them.
        Assert.Equal(93, Cles.Count)

        For Num = 1 To 2
            NumLangage = Num
            For Each Cle In Cles
                ' TxtMsg returns "" for an unknown key, and it takes field NumLangage of the line,
                ' so looping Num over 1 and 2 checks both language columns.
                Assert.True(TxtMsg(Cle) <> "", Cle & " manque dans le langage " & Num)
            Next
        Next
        ' NumLangage is module state shared by every test, so French is set back here.
        NumLangage = 1
    End Sub
End Class
