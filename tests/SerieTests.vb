''' <summary>
''' Starts the series of views from the main window and checks what FenImage shows for a view: the
''' title, the unit lines and the ruler. It also checks how a series opens, loops or ends, and that
''' keys and mouse act only in manual mode. Further tests cover unit lists edited with the plus and
''' minus buttons, unit values read alike in any culture, and the 999 returned for absent values.
''' </summary>
Public Class SerieTests
    Private Shared Function Demarre() As FenPrincipal
        Dim Fen = FenChargee()
        Fen.BtnDemarrer.PerformClick()
        Return Fen
    End Function

    Private Shared Function Titre() As String
        ' Carriage returns are dropped so the expected titles can break lines with vbLf alone.
        Return FenImg().Titre.Text.Replace(vbCr, "")
    End Function

    <Fact>
    Sub LeTitreEtLesUnitesDonnentLaTailleDeLaVue()
        Demarre()
        NumVueSuite = 5
        AfficheImg()
        Assert.Contains("10 5 = 100 000 mètres" & vbLf & "100 kilomètres", Titre())
        Assert.Equal(" kilomètre", FenImg().Unites(1).Text)
        ' With metres as reference, view 5 is 100 000 m: 1.00 x 10^2 kilometres, and in
        ' astronomical units, 6.685 x 10^-7 at index 4. Format follows the current culture's
        ' decimal separator.
        Assert.Equal(Format(1, "0.00 ") & "x 102", FenImg().Puiss(1).Text)
        Assert.Equal(Format(6.685, "0.00 ") & "x 10-7", FenImg().Puiss(4).Text)

        NumVueSuite = -4
        AfficheImg()
        Assert.Contains("10-4 = 1/10 000 mètre" & vbLf & "100 000 nanomètres", Titre())
        Assert.Equal("Des cellules de la peau", FenImg().TexteImg.Text)
        ' The ruler value follows the shown view, here -4.
        Assert.Equal(-4, FenImg().Regle.Value)
    End Sub

    <Fact>
    Sub LUniteDeReferenceChoisieDonneLeTitre()
        Dim Fen = FenChargee()
        Fen.UnitRef.Text = "année-lumière"
        ' The chosen reference unit is already written to the parameters, read back with no save.
        Assert.Equal("année-lumière", LitInit("UnitRef"))
        Fen.BtnDemarrer.PerformClick()
        NumVueSuite = 5
        AfficheImg()
        Assert.Contains("10-11 = 1/100 000 000 000 année-lumière", Titre())
        ' In light-years the title rounds view 5 to the power -11, and the metre line turns that
        ' back into 1/1.057 x 10^5 metres.
        Assert.Equal(Format(1 / 1.057, "0.00 ") & "x 105", FenImg().Puiss(0).Text)
    End Sub

    <Fact>
    Sub LaSerieCommenceParLImageDOuvertureEtFinitEnBoucleOuSurLaFenetrePrincipale()
        Dim Fen = Demarre()
        Assert.False(Fen.Visible)
        ' Starting hides the main window and shows the opening image without a caption, with
        ' NumVueSuite still 0.
        Assert.True(FenImg().Visible)
        Assert.False(FenImg().TexteImg.Visible)
        Assert.Equal(0, NumVueSuite)

        NumVueSuite = ImgFin
        ' Looping is on by default, so two steps from ImgFin bring the series back to ImgDeb,
        ' still in FenImage.
        VueSuivante()
        VueSuivante()
        Assert.Equal(ImgDeb, NumVueSuite)
        Assert.True(FenImg().Visible)

        Fen.ChkBoucle.Checked = False
        Sens = 1
        NumVueSuite = ImgSuite
        ' With looping off, the step after ImgSuite going forward ends the series, shows the main
        ' window again and sets NumVueSuite back to ImgDeb.
        VueSuivante()
        Assert.True(Fen.Visible)
        Assert.Equal(ImgDeb, NumVueSuite)

        Fen.OptSuiteCont.Checked = True
        Fen.BtnDemarrer.PerformClick()      ' Reprise : de nouveau l'ouverture, puis la série
        Assert.Equal(0, NumVueSuite)
    End Sub

    <Fact>
    Sub LesTouchesEtLaSourisNAgissentQuEnModeManuel()
        Dim Fen = Demarre()
        Fen.ChkManu.Checked = False
        ActionTouches(Keys.Space)
        ActionSouris(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' In automatic mode the key and the click leave the view unchanged.
        Assert.Equal(0, NumVueSuite)

        Fen.ChkManu.Checked = True
        ActionTouches(Keys.Space)
        Assert.Equal(0, FenImg().Regle.Value)
        ' After Space the ruler still reads 0 while NumVueSuite is already -1.
        Assert.Equal(-1, NumVueSuite)
        ActionSouris(New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.Equal(1, FenImg().Regle.Value)
        Assert.Equal("Une maison", FenImg().TexteImg.Text)
        ActionTouches(Keys.T)
        Assert.False(FenImg().TexteImg.Visible)
        Assert.False(Fen.ChkTextes.Checked)
        Fen.ExempleU.Font = New Drawing.Font(Fen.ExempleU.Font.FontFamily, 3)
        ActionTouches(Keys.H)               ' Les exposants passeraient à 0 point : la taille reste
        Assert.Equal(3, Fen.ExempleU.Font.Size)

        ActionTouches(Keys.Escape)
        Assert.True(Fen.Visible)
        Assert.Equal(1, NumVueSuite)        ' La vue affichée, pour une reprise
    End Sub

    <Fact>
    Sub LaRegleSePlaceSelonSonMode()
        Dim Fen = FenChargee()
        For Each Opt In {Fen.OptRegleHaut, Fen.OptRegleDroite, Fen.OptRegleBas, Fen.OptRegleGauche}
            Opt.Checked = True
            Fen.BtnDemarrer.PerformClick()
            NumVueSuite = 0
            AfficheImg()
            With FenImg()
                Assert.Equal(If(ModeRegle Mod 2 = 1, Orientation.Horizontal, Orientation.Vertical), .Regle.Orientation)
                ' Modes 1 to 4 are top, right, bottom and left: odd ones are horizontal and placed
                ' by Top, even ones vertical and placed by Left, so for example mode 3 puts Top at
                ' Height - HauteurRegle.
                Assert.Equal({0, .Width - LargeurRegle, .Height - HauteurRegle, 0}(ModeRegle - 1), If(ModeRegle Mod 2 = 1, .GBRegle.Top, .GBRegle.Left))
            End With
            Fermeture()
        Next
    End Sub

    <Fact>
    Sub LesBoutonsPlusEtMoinsChangentLesUnitesAffichees()
        Dim Fen = FenChargee()
        Fen.BtnPlus.PerformClick()          ' Sans sélection : rien
        Assert.Equal(6, Fen.LstUnitOui.Items.Count)

        Fen.LstUnitNon.SelectedItem = "pouce"
        Fen.BtnPlus.PerformClick()
        Assert.Contains("pouce", Fen.LstUnitOui.Items.Cast(Of String)())
        Assert.DoesNotContain("pouce", Fen.LstUnitNon.Items.Cast(Of String)())

        Fen.LstUnitOui.SelectedItem = "mètre"
        Fen.BtnMoins.PerformClick()
        Assert.Contains("mètre", Fen.LstUnitNon.Items.Cast(Of String)())
        ' Column 2 of a unit row marks a shown unit, "1" for the light-year, so removing the metre
        ' sets its value to "0".
        Assert.Equal("0", TabUnit(2, 0))

        Dim Affichees = Fen.LstUnitOui.Items.Cast(Of String)().ToArray()
        AuProchainAPropos()
        Fen.BtnVersion.PerformClick()       ' Initialisations relit les fichiers
        Assert.Equal(Affichees, Fen.LstUnitOui.Items.Cast(Of String)())
        ' The shown units survive both the reload and a restart. FenChargee copies the shipped
        ' units file again at the next test, so the change does not carry over.
        Assert.Equal(Affichees, Redemarrage().LstUnitOui.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub LesUnitesSeLisentDansToutesLesCultures()
        Demarre()
        NumVueSuite = 0
        Dim Origine = Threading.Thread.CurrentThread.CurrentCulture
        Dim Colonnes As New List(Of String())
        Try
            For Each Culture In {"fr-FR", ""}
                ' "" is the invariant culture. fr-FR writes commas, so commas are turned into
                ' points before the two runs are compared.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(Culture)
                AfficheImg()
                Colonnes.Add(FenImg().Puiss.Select(Function(Puiss) Puiss.Text.Replace(",", ".")).ToArray())
                Assert.Equal(Format(6.685, "0.00 ") & "x 10-12", FenImg().Puiss(4).Text)
            Next
        Finally
            ' Restored in Finally so that a failed assertion does not leave fr-FR on the thread
            ' for later tests.
            Threading.Thread.CurrentThread.CurrentCulture = Origine
        End Try
        Assert.Equal(Colonnes(1), Colonnes(0))
    End Sub

    <Fact>
    Sub LaRechercheDUneValeurAbsenteRenvoie999()
        FenChargee()
        ' View 500 is beyond the table and "lieue" is not in column 3, so both give "999". A unit
        ' that is present gives its row, 15 for the light-year.
        Assert.Equal("999", RechValImg(500, 1))
        Assert.Equal("999", RechValUni("lieue", 3, -1))
        Assert.Equal("15", RechValUni("année-lumière", 3, -1))
    End Sub
End Class
