' Acts as the settings window of an image viewer. Initialisations loads check boxes, three sample
' labels' fonts and colours, scroll mode, delay, ruler side and start point from the ini store
' through LitInit. It also reads the image text file into TxtImg and the unit file into TabUnit.
' Moving a unit between the two lists flips its mark in TabUnit through Marque, and LectureUnites
' then rebuilds the lists. The start button hands control to FenImage, while quitting or opening
' the version window first runs SauvegardeParam, which writes everything back in the form
' Initialisations reads.
Option Explicit On
''' <summary>
''' The form declares no fields of its own: its state lives in the controls and in shared variables
''' such as NumLangage, TabUnit, TxtImg, ModeDef, ModeRegle and NumVueSuite, which FenImage and the
''' display routines also use.
''' </summary>
Friend Class FenPrincipal

    ''' <summary>
    ''' FenImage's timer is switched on only in automatic mode, before the window is shown. In
    ''' Marque, RechValUni with -1 returns a TabUnit row for a unit name looked up in column
    ''' NumLangage + 2; here the last argument is 1, and the result becomes PuissUnitRef.
    ''' </summary>
    Private Sub BtnDemarrer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDemarrer.Click
        Me.Hide()
        FenImage.Temporisation.Enabled = ChkAuto.Checked
        FenImage.Show()
        PuissUnitRef = CInt(RechValUni(UnitRef.Text, NumLangage + 2, 1))
        ' With the restart option the view index goes back to ImgDeb; otherwise NumVueSuite keeps
        ' the value read from the ini, so the show continues where it stopped.
        If OptSuiteDem.Checked Then NumVueSuite = ImgDeb
        AfficheImg()
        ' AfficheImg runs before VueSuivante, and focus is given to FenImage last so that it, not
        ' this hidden form, receives keyboard input.
        VueSuivante()
        FenImage.Focus()
    End Sub

    Private Sub Delai_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delai.SelectedValueChanged
        ' The delay list holds seconds and the timer wants milliseconds, so a choice of 5 gives an
        ' interval of 5000.
        FenImage.Temporisation.Interval = CInt(Delai.Text) * 1000
    End Sub

    Private Sub LstUnitNon_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstUnitNon.DoubleClick
        ' A double-click reuses the button handler, so both ways share the same empty-selection
        ' check.
        BtnPlus_Click(BtnPlus, New System.EventArgs())
    End Sub

    Private Sub LstUnitOui_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstUnitOui.DoubleClick
        BtnMoins_Click(BtnMoins, New System.EventArgs())
    End Sub

    Private Sub BtnMoins_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMoins.Click
        ' SelectedIndex is -1 when nothing is selected, and the handler then does nothing.
        If LstUnitOui.SelectedIndex < 0 Then Exit Sub
        ' Only column 2 of the unit's TabUnit row changes here. LectureUnites then reads the units
        ' again so the two lists reflect the new mark.
        Marque(LstUnitOui.Items(LstUnitOui.SelectedIndex).ToString, "0")
        LectureUnites()

    End Sub

    Private Sub BtnPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPlus.Click
        ' Same steps as BtnMoins_Click in the other direction: the unit is marked "1" instead of
        ' "0".
        If LstUnitNon.SelectedIndex < 0 Then Exit Sub
        Marque(LstUnitNon.Items(LstUnitNon.SelectedIndex).ToString, "1")
        LectureUnites()
    End Sub

    Private Sub BtnPoliceH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPoliceH.Click
        ' The dialog opens on the sample's current font. ExempleH is both the preview and the
        ' storage of the title style, which SauvegardeParam saves under the Titre keys.
        ChoixPolice.Font = ExempleH.Font
        ChoixPolice.ShowDialog()
        If Err.Number <> 2 Then ExempleH.Font = ChoixPolice.Font
    End Sub

    Private Sub BtnCouleurH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCouleurH.Click
        ChoixCouleur.Color = ExempleH.ForeColor
        ' FullOpen shows the custom-colour part of the dialog at once, and the dialog starts from
        ' the sample's current text colour.
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleH.ForeColor = ChoixCouleur.Color
    End Sub

    Private Sub BtnFondH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnFondH.Click
        ' The title background is kept as ExempleH.BackColor and saved under TitreBack.
        ChoixCouleur.Color = ExempleH.BackColor
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleH.BackColor = ChoixCouleur.Color
    End Sub

    Private Sub BtnPoliceT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPoliceT.Click
        ' ExempleT holds the style of the view texts, saved under the Textes keys.
        ChoixPolice.Font = ExempleT.Font
        ChoixPolice.ShowDialog()
        If Err.Number <> 2 Then ExempleT.Font = ChoixPolice.Font
    End Sub

    Private Sub BtnCouleurT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCouleurT.Click
        ChoixCouleur.Color = ExempleT.ForeColor
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleT.ForeColor = ChoixCouleur.Color
    End Sub

    Private Sub BtnFondT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnFondT.Click
        ChoixCouleur.Color = ExempleT.BackColor
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleT.BackColor = ChoixCouleur.Color
    End Sub

    Private Sub BtnPoliceU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPoliceU.Click
        ' ExempleU holds the style of the unit labels, saved under the Unites keys.
        ChoixPolice.Font = ExempleU.Font
        ChoixPolice.ShowDialog()
        If Err.Number <> 2 Then ExempleU.Font = ChoixPolice.Font
    End Sub

    Private Sub BtnCouleurU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCouleurU.Click
        ChoixCouleur.Color = ExempleU.ForeColor
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleU.ForeColor = ChoixCouleur.Color
    End Sub

    Private Sub BtnFondU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnFondU.Click
        ChoixCouleur.Color = ExempleU.BackColor
        ChoixCouleur.FullOpen = True
        ChoixCouleur.ShowDialog()
        If Err.Number <> 2 Then ExempleU.BackColor = ChoixCouleur.Color
    End Sub

    Private Sub ChkManu_CheckChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkManu.CheckedChanged
        ' Together with ChkAuto_CheckChanged this keeps at least one mode checked. Unchecking
        ' manual while auto is off puts the check back at once.
        If Not ChkManu.Checked And Not ChkAuto.Checked Then ChkManu.Checked = True
    End Sub

    Private Sub ChkAuto_CheckChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkAuto.CheckedChanged
        ' The same guard from the other side: auto cannot be cleared while manual is clear.
        If Not ChkManu.Checked And Not ChkAuto.Checked Then ChkAuto.Checked = True
    End Sub

    Private Sub BtnAPropos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnVersion.Click
        ' Initialisations reloads every control from the ini and the data files after the dialog.
        ' Without saving first, the user's unsaved edits would be replaced by the old stored
        ' values.
        SauvegardeParam()
        FenVersion.ShowDialog()
        Initialisations()
    End Sub

    Private Sub FenPrincipal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Initialisations()     'Initialisations 
        ' The version window opens at start only when the ini key "Démarrage" holds "VersionDem".
        ' As after the version button, the window is then reloaded from the settings chosen there.
        If LitInit("Démarrage") = "VersionDem" Then
            FenVersion.ShowDialog()
            Initialisations()
        End If
    End Sub

    Private Sub Initialisations()

        ' NumLangage is used by everything after this point: RenvoieNomLangage, the text column in
        ' LectureTxtImg and the unit lookups.
        InitialisationsDebutApplication()
        InitialisationsLibellesApplication()
        Langage = RenvoieNomLangage(NumLangage)
        DelaiRapide = CInt(LitInit("DelaiRapide"))

        ' SauvegardeParam stores these as Boolean.ToString text, which CBool converts back.
        ChkTextes.Checked = CBool(LitInit("ChkTextes"))
        ChkUnites.Checked = CBool(LitInit("ChkUnites"))
        ChkManu.Checked = CBool(LitInit("ChkManu"))
        ChkAuto.Checked = CBool(LitInit("ChkAuto"))
        ChkBoucle.Checked = CBool(LitInit("ChkBoucle"))
        ToolTip.Active = CBool(LitInit("InfoBulles"))

        ' The style is stored as the integer value of the FontStyle flags, so Bold plus Italic is
        ' 3. The size is saved as a Single and read back through CInt, so a stored 9.75 returns as
        ' 10.
        ExempleT.Font = New System.Drawing.Font(LitInit("TextesFont"), CInt(LitInit("TextesSize")), CType(CInt(LitInit("TextesStyle")), System.Drawing.FontStyle))
        ' Colours are stored as OLE colour integers through ColorTranslator, where pure red is 255
        ' because OLE orders the bytes blue-green-red.
        ExempleT.ForeColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("TextesColor")))
        ExempleT.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("TextesBack")))

        ExempleH.Font = New System.Drawing.Font(LitInit("TitreFont"), CInt(LitInit("TitreSize")), CType(CInt(LitInit("TitreStyle")), System.Drawing.FontStyle))
        ExempleH.ForeColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("TitreColor")))
        ExempleH.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("TitreBack")))

        ExempleU.Font = New System.Drawing.Font(LitInit("UnitesFont"), CInt(LitInit("UnitesSize")), CType(CInt(LitInit("UnitesStyle")), System.Drawing.FontStyle))
        ExempleU.ForeColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("UnitesColor")))
        ExempleU.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(LitInit("UnitesBack")))

        ModeDef = CInt(LitInit("ModeDefilement"))
        Delai.Text = LitInit("DelaiLong")

        ' The two start options are kept opposite. Suite = True selects continue, and False
        ' selects restart from the first view.
        OptSuiteCont.Checked = CBool(LitInit("Suite"))
        OptSuiteDem.Checked = Not OptSuiteCont.Checked
        Sens = CInt(LitInit("Sens"))

        ModeRegle = CInt(LitInit("ModeRegle"))
        NumVueSuite = CInt(LitInit("NumVueSuite"))

        ' A stored mode outside 1 to 6 leaves every option as it was. ModeDef still holds the
        ' stored value until an option's CheckedChanged handler sets it.
        Select Case ModeDef
            Case 1
                OptMode1.Checked = True
            Case 2
                OptMode2.Checked = True
            Case 3
                OptMode3.Checked = True
            Case 4
                OptMode4.Checked = True
            Case 5
                OptMode5.Checked = True
            Case 6
                OptMode6.Checked = True
        End Select

        ' Same mapping as the OptRegle handlers. A value outside 1 to 4 leaves the options
        ' unchanged.
        Select Case ModeRegle
            Case 1
                OptRegleHaut.Checked = True
            Case 2
                OptRegleDroite.Checked = True
            Case 3
                OptRegleBas.Checked = True
            Case 4
                OptRegleGauche.Checked = True
        End Select

        RepImg = LitInit("RepImages")
        ' Libelles and InfoBulles come after the start option is set, because both pick the start
        ' button's caption or tooltip from OptSuiteDem.
        Libelles()
        InfoBulles()
        LectureTxtImg()
        ' The unit file is loaded into TabUnit before LectureUnites is called, since Marque and
        ' SauvegardeParam work on that same table.
        LectureFichUnit()
        LectureUnites()
    End Sub

    Private Sub LectureTxtImg()
        Dim SaisieTxt As String
        Dim TypImg As String
        Dim TabTxt() As String
        Dim Elmt() As String

        ' The file is read as UTF-8, like the other text files, from a path relative to the current
        ' directory.
        SaisieTxt = My.Computer.FileSystem.ReadAllText(My.Application.Info.AssemblyName & ".txt", System.Text.Encoding.UTF8)

        TabTxt = Split(SaisieTxt, vbNewLine)

        For i As Integer = 0 To NbrImg

            Elmt = Split(TabTxt(i), "²")

            TxtImg(0, i) = Elmt(0)      'TxtImg[0,i] = nbr. vue

            ' The text field is offset by the language number, so with NumLangage = 1 the text is
            ' field 2. Each "§" inside it becomes a line break.
            TxtImg(1, i) = Replace(Elmt(1 + NumLangage), "§", vbNewLine)

            ' A positive view number gives the prefix "Img+", so "3" leads to "Img+3". Zero or a
            ' negative number keeps "Img", so "-2" leads to "Img-2".
            If CInt(Elmt(0)) > 0 Then TypImg = "Img+" Else TypImg = "Img"

            ' A "-" in field 1 means one image for all languages, for example "Img+3.jpg". Any
            ' other value picks a language file: "Img+3_Fr.jpg" when NumLangage is 1, and the
            ' "_En" name for every other language number.
            If Elmt(1) = "-" Then          'TxtImg[2,i] = nom fichier image
                TxtImg(2, i) = TypImg & Elmt(0) & ".jpg"
            Else
                If NumLangage = 1 Then  'fr
                    TxtImg(2, i) = TypImg & Elmt(0) & "_Fr.jpg"
                Else
                    TxtImg(2, i) = TypImg & Elmt(0) & "_En.jpg"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Needs 29 lines of 7 "²"-separated fields. SauvegardeParam writes TabUnit back to the same
    ''' file in the same 29 by 7 layout, so both loops must change together.
    ''' </summary>
    Private Sub LectureFichUnit()        'Lecture du fichier contenant les unites

        Dim SaisieUni As String
        Dim TabTxt() As String
        Dim Elmt() As String

        SaisieUni = My.Computer.FileSystem.ReadAllText(My.Application.Info.AssemblyName & "_uni.txt", System.Text.Encoding.UTF8)

        TabTxt = Split(SaisieUni, vbNewLine)

        For i As Integer = 0 To NbrUni

            Elmt = Split(TabTxt(i), "²")

            ' All seven fields go into TabUnit column by column, so a line with fewer fields makes
            ' Elmt(e) go out of range. Column 2 holds the "0"/"1" selection mark written by
            ' Marque.
            For e As Integer = 0 To 6
                TabUnit(e, i) = Elmt(e)
            Next e
        Next i
    End Sub
    ''' <summary>
    ''' One handler serves both the quit button and the window's closing. End then stops the whole
    ''' application, FenImage included.
    ''' </summary>
    Private Sub FenPrincipal_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnQuitter.Click, Me.FormClosed
        SauvegardeParam()
        SauvegardeParametresIni()
        End

    End Sub

    ''' <summary>
    ''' Each key written here is read back by Initialisations, so key names and value formats on
    ''' both sides must change together.
    ''' </summary>
    Private Sub SauvegardeParam()

        EcritInit("ChkTextes", ChkTextes.Checked.ToString)
        EcritInit("ChkUnites", ChkUnites.Checked.ToString)
        EcritInit("ChkManu", ChkManu.Checked.ToString)
        EcritInit("ChkAuto", ChkAuto.Checked.ToString)
        EcritInit("ChkBoucle", ChkBoucle.Checked.ToString)
        EcritInit("InfoBulles", ToolTip.Active.ToString)

        EcritInit("TextesFont", ExempleT.Font.Name)
        EcritInit("TextesSize", CStr(ExempleT.Font.Size))
        EcritInit("TextesStyle", CStr(CInt(ExempleT.Font.Style)))
        EcritInit("TextesColor", CStr(System.Drawing.ColorTranslator.ToOle(ExempleT.ForeColor)))
        EcritInit("TextesBack", CStr(System.Drawing.ColorTranslator.ToOle(ExempleT.BackColor)))

        EcritInit("TitreFont", ExempleH.Font.Name)
        EcritInit("TitreSize", CStr(ExempleH.Font.Size))
        EcritInit("TitreStyle", CStr(CInt(ExempleH.Font.Style)))
        EcritInit("TitreColor", CStr(System.Drawing.ColorTranslator.ToOle(ExempleH.ForeColor)))
        EcritInit("TitreBack", CStr(System.Drawing.ColorTranslator.ToOle(ExempleH.BackColor)))


        EcritInit("UnitesFont", ExempleU.Font.Name)
        EcritInit("UnitesSize", CStr(ExempleU.Font.Size))
        EcritInit("UnitesStyle", CStr(CInt(ExempleU.Font.Style)))
        EcritInit("UnitesColor", CStr(System.Drawing.ColorTranslator.ToOle(ExempleU.ForeColor)))
        EcritInit("UnitesBack", CStr(System.Drawing.ColorTranslator.ToOle(ExempleU.BackColor)))

        ' ModeDef and ModeRegle are written from the shared variables that the option handlers
        ' set, not read from the option buttons.
        EcritInit("ModeDefilement", CStr(ModeDef))
        EcritInit("DelaiLong", Delai.Text)
        EcritInit("Suite", CStr(OptSuiteCont.Checked))
        EcritInit("Sens", CStr(Sens))
        EcritInit("NumVueSuite", CStr(NumVueSuite))
        EcritInit("ModeRegle", CStr(ModeRegle))
        ' Every unit in the two lists is re-marked so that column 2 of TabUnit matches the lists
        ' before TabUnit is written back to the unit file, which Initialisations reads again.
        For i As Integer = 0 To Me.LstUnitOui.Items.Count - 1
            Marque(Me.LstUnitOui.Items(i).ToString, "1")
        Next
        For i As Integer = 0 To Me.LstUnitNon.Items.Count - 1
            Marque(Me.LstUnitNon.Items(i).ToString, "0")
        Next
        Dim txt = ""

        For i As Integer = 0 To NbrUni

            ' Each row is rebuilt as field 0 followed by "²" and fields 1 to 6, the same layout
            ' LectureFichUnit splits.
            Dim Ligne = TabUnit(0, i)
            For e As Integer = 1 To 6
                Ligne = Ligne & "²" & TabUnit(e, i)
            Next
            ' Every row, the last included, ends with vbNewLine. Splitting the file later gives
            ' one extra empty item, which is never read because the loop stops at NbrUni.
            txt = txt & Ligne & vbNewLine
        Next

        ' Append is False, so the unit file is replaced. WriteAllText without an encoding writes
        ' UTF-8, matching the UTF-8 read in LectureFichUnit.
        My.Computer.FileSystem.WriteAllText(My.Application.Info.AssemblyName & "_uni.txt", txt, False)
        ' The language is saved as its number.
        EcritInit("Langage", CStr(NumLangage))
    End Sub

    ''' <summary>
    ''' Each mode option stores its number in ModeDef. Initialisations maps that number back to the
    ''' same option, and SauvegardeParam saves it under ModeDefilement.
    ''' </summary>
    Private Sub OptMode1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode1.CheckedChanged
        ModeDef = 1
    End Sub

    Private Sub OptMode2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode2.CheckedChanged
        ModeDef = 2
    End Sub

    Private Sub OptMode3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode3.CheckedChanged
        ModeDef = 3
    End Sub

    Private Sub OptMode4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode4.CheckedChanged
        ModeDef = 4
    End Sub

    Private Sub OptMode5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode5.CheckedChanged
        ModeDef = 5
    End Sub

    Private Sub OptMode6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode6.CheckedChanged
        ModeDef = 6
    End Sub

    ''' <summary>
    ''' Codes run clockwise from the top: 1 haut, 2 droite, 3 bas, 4 gauche, matching the Select in
    ''' Initialisations.
    ''' </summary>
    Private Sub OptRegleHaut_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptRegleHaut.CheckedChanged
        ' ModeRegle is saved under the ModeRegle key and mapped back to these options by
        ' Initialisations.
        ModeRegle = 1
    End Sub

    Private Sub OptRegleDroite_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptRegleDroite.CheckedChanged
        ModeRegle = 2
    End Sub

    Private Sub OptRegleBas_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptRegleBas.CheckedChanged
        ModeRegle = 3
    End Sub

    Private Sub OptRegleGauche_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptRegleGauche.CheckedChanged
        ModeRegle = 4
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so options checked in code during Initialisations
    ''' do not call it. That is why Libelles and InfoBulles make the same choice themselves.
    ''' </summary>
    Private Sub OptSuite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptSuiteCont.Click, OptSuiteDem.Click
        If OptSuiteDem.Checked Then
            BtnDemarrer.Text = TxtMsg("BtnDemarrer")
            ToolTip.SetToolTip(BtnDemarrer, TxtMsg("IB_BtnDemarrer"))
        Else
            BtnDemarrer.Text = TxtMsg("BtnContinuer")
            ToolTip.SetToolTip(BtnDemarrer, TxtMsg("IB_BtnContinuer"))
        End If
    End Sub

    Private Sub Marque(ByVal Unite As String, ByVal Selection As String)
        Dim Ligne As Integer
        ' The name is looked up in the column of the current language, column 3 when NumLangage is
        ' 1. The -1 makes RechValUni return the matching row, which indexes TabUnit.
        Ligne = RechValUni(Unite, NumLangage + 2, -1)
        TabUnit(2, Ligne) = Selection
    End Sub

    ''' <summary>
    ''' The ini gets the unit's column-3 value. RefPluriel takes the column NumLangage + 4, so
    ''' column 5 when NumLangage is 1.
    ''' </summary>
    Private Sub UnitRef_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitRef.SelectedIndexChanged
        EcritInit("UnitRef", RechValUni(UnitRef.Text, NumLangage + 2, 3))       'Ecrit dans le fichier Ini un chffre indiquant le n° d'unité de référence
        RefPluriel = RechValUni(UnitRef.Text, NumLangage + 2, NumLangage + 4)
    End Sub

    ''' <summary>
    ''' All tooltip texts come from TxtMsg, so they follow the language set in Initialisations. The
    ''' start button's text depends on the start option, as in OptSuite_Click.
    ''' </summary>
    Private Sub InfoBulles()
        If OptSuiteDem.Checked Then
            ToolTip.SetToolTip(BtnDemarrer, TxtMsg("IB_BtnDemarrer"))
        Else
            ToolTip.SetToolTip(BtnDemarrer, TxtMsg("IB_BtnContinuer"))
        End If
        ToolTip.SetToolTip(BtnCouleurT, TxtMsg("IB_BtnCouleurT"))
        ToolTip.SetToolTip(BtnCouleurU, TxtMsg("IB_BtnCouleurU"))
        ToolTip.SetToolTip(BtnCouleurH, TxtMsg("IB_BtnCouleurH"))
        ToolTip.SetToolTip(BtnFondT, TxtMsg("IB_BtnFondT"))
        ToolTip.SetToolTip(BtnFondU, TxtMsg("IB_BtnFondU"))
        ToolTip.SetToolTip(BtnFondH, TxtMsg("IB_BtnFondH"))
        ToolTip.SetToolTip(BtnMoins, TxtMsg("IB_BtnMoins"))
        ToolTip.SetToolTip(BtnPlus, TxtMsg("IB_BtnPlus"))
        ' Setting a tooltip again on the same control replaces the earlier text, so BtnMoins and
        ' BtnPlus end with these two texts.
        ToolTip.SetToolTip(BtnMoins, TxtMsg("IB_BtnHaut"))
        ToolTip.SetToolTip(BtnPlus, TxtMsg("IB_BtnBas"))
        ToolTip.SetToolTip(BtnPoliceT, TxtMsg("IB_BtnPoliceT"))
        ToolTip.SetToolTip(BtnPoliceU, TxtMsg("IB_BtnPoliceU"))
        ToolTip.SetToolTip(BtnPoliceH, TxtMsg("IB_BtnPoliceH"))
        ToolTip.SetToolTip(ChkAuto, TxtMsg("IB_ChkAuto"))
        ToolTip.SetToolTip(ChkBoucle, TxtMsg("IB_ChkBoucle"))
        ToolTip.SetToolTip(ChkManu, TxtMsg("IB_ChkManu"))
        ToolTip.SetToolTip(ChkTextes, TxtMsg("IB_ChkTextes"))
        ToolTip.SetToolTip(ChkUnites, TxtMsg("IB_ChkUnites"))
        ToolTip.SetToolTip(Delai, TxtMsg("IB_Delai"))
        ToolTip.SetToolTip(LblDelai, TxtMsg("IB_Delai"))
        ToolTip.SetToolTip(ExempleT, TxtMsg("IB_ExempleT"))
        ToolTip.SetToolTip(ExempleU, TxtMsg("IB_ExempleU"))
        ToolTip.SetToolTip(ExempleH, TxtMsg("IB_ExempleH"))
        ToolTip.SetToolTip(LstUnitNon, TxtMsg("IB_LstUnitNon"))
        ToolTip.SetToolTip(LstUnitOui, TxtMsg("IB_LstUnitOui"))
        ToolTip.SetToolTip(OptMode1, TxtMsg("IB_OptMode1"))
        ToolTip.SetToolTip(OptMode2, TxtMsg("IB_OptMode2"))
        ToolTip.SetToolTip(OptMode3, TxtMsg("IB_OptMode3"))
        ToolTip.SetToolTip(OptMode4, TxtMsg("IB_OptMode4"))
        ToolTip.SetToolTip(OptMode5, TxtMsg("IB_OptMode5"))
        ToolTip.SetToolTip(OptMode6, TxtMsg("IB_OptMode6"))
        ToolTip.SetToolTip(OptRegleHaut, TxtMsg("IB_OptRegleHaut"))
        ToolTip.SetToolTip(OptRegleDroite, TxtMsg("IB_OptRegleDroite"))
        ToolTip.SetToolTip(OptRegleBas, TxtMsg("IB_OptRegleBas"))
        ToolTip.SetToolTip(OptRegleGauche, TxtMsg("IB_OptRegleGauche"))
        ToolTip.SetToolTip(OptSuiteDem, TxtMsg("IB_OptSuiteDem"))
        ToolTip.SetToolTip(OptSuiteCont, TxtMsg("IB_OptSuiteCont"))
        ToolTip.SetToolTip(UnitRef, TxtMsg("IB_UnitRef"))
    End Sub

    ''' <summary>
    ''' Every caption comes from TxtMsg, keyed mostly by the control's name. Running it from
    ''' Initialisations relabels the window after the version dialog, and the start button's caption
    ''' follows OptSuiteDem.
    ''' </summary>
    Private Sub Libelles()
        Me.Text = TxtMsg("FenDimUniv")
        CadreAffRegle.Text = TxtMsg("CadreAffRegle")
        CadreChoixUnites.Text = TxtMsg("CadreChoixUnites")
        CadreModeDef.Text = TxtMsg("CadreModeDef")
        CadreOptionDef.Text = TxtMsg("CadreOptionDef")
        CadreOptionsDiverses.Text = TxtMsg("CadreOptionsDiverses")
        CadreTextes.Text = TxtMsg("CadreTextes")
        CadreUnites.Text = TxtMsg("CadreUnites")
        CadreTitre.Text = TxtMsg("CadreTitre")
        ' Same caption choice as OptSuite_Click: restart or continue.
        If OptSuiteDem.Checked Then BtnDemarrer.Text = TxtMsg("BtnDemarrer") Else BtnDemarrer.Text = TxtMsg("BtnContinuer")
        BtnCouleurT.Text = TxtMsg("BtnCouleur")
        BtnCouleurU.Text = TxtMsg("BtnCouleur")
        BtnCouleurH.Text = TxtMsg("BtnCouleur")
        BtnFondT.Text = TxtMsg("BtnFond")
        BtnFondU.Text = TxtMsg("BtnFond")
        BtnFondH.Text = TxtMsg("BtnFond")
        BtnPoliceT.Text = TxtMsg("BtnPolice")
        BtnPoliceU.Text = TxtMsg("BtnPolice")
        BtnPoliceH.Text = TxtMsg("BtnPolice")
        ChkManu.Text = TxtMsg("ChkManu")
        ChkAuto.Text = TxtMsg("ChkAuto")
        ChkBoucle.Text = TxtMsg("ChkBoucle")
        ChkTextes.Text = TxtMsg("ChkTextes")
        ChkUnites.Text = TxtMsg("ChkUnites")
        ExempleT.Text = TxtMsg("Exemple")
        ExempleU.Text = TxtMsg("Exemple")
        ExempleH.Text = TxtMsg("Exemple")
        LblDelai.Text = TxtMsg("LblDelai")
        LblDispo.Text = TxtMsg("LblDispo")
        LblSelect.Text = TxtMsg("LblSelect")
        LblUnit.Text = TxtMsg("LblUnit")
        OptMode1.Text = TxtMsg("OptMode1")
        OptMode2.Text = TxtMsg("OptMode2")
        OptMode3.Text = TxtMsg("OptMode3")
        OptMode4.Text = TxtMsg("OptMode4")
        OptMode5.Text = TxtMsg("OptMode5")
        OptMode6.Text = TxtMsg("OptMode6")
        OptRegleHaut.Text = TxtMsg("OptRegleHaut")
        OptRegleDroite.Text = TxtMsg("OptRegleDroite")
        OptRegleBas.Text = TxtMsg("OptRegleBas")
        OptRegleGauche.Text = TxtMsg("OptRegleGauche")
        OptSuiteDem.Text = TxtMsg("OptSuiteDem")
        OptSuiteCont.Text = TxtMsg("OptSuiteCont")

    End Sub

End Class
