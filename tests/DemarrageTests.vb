''' <summary>
''' Checks the main window as first opened from the default settings, then checks that a language
''' picked in the versions window shown at startup reaches the main window and is kept.
''' </summary>
Public Class DemarrageTests
    <Fact>
    Sub LaFenetrePrincipaleSOuvreAvecSesTextesSesUnitesEtSesOptions()
        Dim Fen = FenChargee()

        Assert.Equal("Démarrer", Fen.BtnDemarrer.Text)
        Assert.Equal("Unités", Fen.CadreUnites.Text)
        Assert.Equal("Démarre la série des vues depuis le début", Fen.ToolTip.GetToolTip(Fen.BtnDemarrer))
        Assert.Equal("10", Fen.Delai.Text)
        Assert.True(Fen.OptMode1.Checked)
        Assert.True(Fen.OptRegleHaut.Checked)
        Assert.True(Fen.OptSuiteDem.Checked)
        ' 6 shown and 23 hidden units add up to the 29 reference units.
        Assert.Equal(29, Fen.UnitRef.Items.Count)
        Assert.Equal("mètre", Fen.UnitRef.Text)
        Assert.Equal({"mètre", "kilomètre", "millimètre", "nanomètre", "unité astronomique", "année-lumière"}, Fen.LstUnitOui.Items.Cast(Of String)())
        Assert.Equal(23, Fen.LstUnitNon.Items.Count)
    End Sub

    <Fact>
    Sub LeLangageChoisiDansLaFenetreDesVersionsDuDemarrageGagneLaFenetrePrincipale()
        FenChargee()
        ' Once Démarrage is saved as VersionDem, the restart opens the versions window, which
        ' AuProchainAPropos answers by picking the second language and pressing OK.
        EcritInit("Démarrage", "VersionDem")
        SauvegardeParametresIni()
        AuProchainAPropos(Sub(Version) Version.LstLangages.SelectedIndex = 1)
        Dim Fen = Redemarrage()

        Assert.Equal("Start", Fen.BtnDemarrer.Text)
        Assert.Contains("light-year", Fen.LstUnitOui.Items.Cast(Of String)())
        AuProchainAPropos()
        Fen.BtnVersion.PerformClick()       ' Sauvegarde des choix, comme Quitter
        Assert.Equal("metre", Fen.UnitRef.Text)
    End Sub
End Class
