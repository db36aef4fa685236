Imports System.Windows.Forms
Imports System.Drawing

''' <summary>
''' NumVueSuite holds the next view to display, not the one on screen. Values from ImgDeb up are
''' pseudo-views, so real view numbers must stay below ImgDeb.
''' </summary>
Module BasDimUniv
'===========================================================================================================
'Déclaration des constantes
'--------------------------
Public Const ImgDeb = 900       'Ces constantes ne doivent pas être modifiées facilement. Elle sont utilisées
Public Const ImgFin = 990       'comme pseudo numéro d'images pour le défilement des images vers les grands ou vers
Public Const ImgSuite = 999     'les petits (ImgFin et ImgSuite), du début (ImgDeb) ou de la fin (ImgFin) de la série.-

Public Const HauteurRegle = 40  'Hauteur de la zone de la règle graduée dans la fenêtre d'affichage des images
Public Const LargeurRegle = 50  'Largeur de la règle
Public Const HauteurTexte = 150 'Hauteur de la zone du style texte
Public Const HauteurTitre = 100 'Hauteur de la zone du style titre
Public Const NbrImg = 43        'Nombre maximum d'images  (1 à 43)
Public Const NbrUni = 28        'Nombre maximum d'unités (1 à 28)

' ATTENTION: la lecture du fichier de textes peut dépasser ces limites et provoquer un débordement !
'===========================================================================================================
'Déclaration des variables modulaires
'------------------------------------
Public TxtImg(2, NbrImg) As String
''' <summary>
''' Bounds are upper indices: 7 columns and NbrUni + 1 rows. Column 0 is a factor, 1 a power of ten,
''' 2 a shown flag, 3 the key read from the settings.
''' </summary>
Public TabUnit(6, NbrUni) As String
Public ColTri As Integer            'Numéro de la colonne à utiliser pour trier les unités
Public DelaiRapide As Integer       'Temporisation en millisecondes entre deux images lorsque le passage est rapide
Public Langage As String            'Langage actuellement sélectionné
Public ModeDef As Integer           'Mode de défilement des images
Public ModeRegle As Integer         'Mode de positionnement de la règle graduée (1->4)
Public ModeTouche As Boolean        'True si on peut accéder aux touches de commande du défilement des images
Public NumVueSuite As Integer       'Numéro de la prochaine image à afficher
Public PuissUnitRef As Integer      'Puissance de 10 de l'unité de base par rapport à l'unité de référence
Public RefPluriel As String         'Unité de base au pluriel
Public RepImg As String             'Répertoire des images à afficher
Public Sens As Integer              'Sens du défilement des images
Public LargPuis As Integer          'Largeur occupée par le libellé "10 puissance..." dans la zone du titre
Public LargUnit As Integer          'Largeur occupée par la liste des unités dans la zone du titre
Public HautUnit As Integer          'Hauteur d'une ligne des listes d'unités dans la zone du titre
'===========================================================================================================
Public Sub ActionTouches(ByVal Code As Integer)
    With FenPrincipal
        ' Nothing here reacts, not even Escape, unless ChkManu is checked.
        If .ChkManu.Checked Then
            Select Case Code
                Case 27 'le code 27 correspond à la touche <Echap>
                    Fermeture()
                Case 32 To 33, 107, 187  'le code 32 correspond à la touche <Espace-Bloc>
                    ' Shows the queued view first, then advances NumVueSuite to the one after it.
                    Call AfficheImg()
                    Call VueSuivante()
                Case 8, 34, 54, 109
                    Call Retour()
                Case 84 ' code de la touche T
                    Call InvTextes()
                Case 85 ' code de la touche U
                    Call InvUnites()
                Case 71 ' code de la touche G
                    .ExempleT.Font = New Font(.ExempleT.Font.FontFamily, .ExempleT.Font.Size + 1, .ExempleT.Font.Style)
                    FenImage.TexteImg.Font = .ExempleT.Font
                Case 74 ' code de la touche J
                    .ExempleU.Font = New Font(.ExempleU.Font.FontFamily, .ExempleU.Font.Size + 1, .ExempleU.Font.Style)
                    Call ChargeUnites()
                Case 70 ' code de la touche F pour diminuer le corps du typo des textes
                    ' A size that drops to 0 makes the Font constructor throw. The empty Catch
                    ' keeps the previous size.
                    Try
                        .ExempleT.Font = New Font(.ExempleT.Font.FontFamily, .ExempleT.Font.Size - 1, .ExempleT.Font.Style)
                        FenImage.TexteImg.Font = .ExempleT.Font
                    Catch
                    End Try
                Case 72 ' code de la touche H pour diminuer le corps du typo des unitées
                    ' ChargeUnites builds a font two points smaller, which throws first: the Catch
                    ' then puts the previous size back.
                    Dim PoliceU As Font = .ExempleU.Font
                    Try
                        .ExempleU.Font = New Font(.ExempleU.Font.FontFamily, .ExempleU.Font.Size - 1, .ExempleU.Font.Style)
                        Call ChargeUnites()
                    Catch
                        .ExempleU.Font = PoliceU
                    End Try
                Case Else
            End Select
        End If
    End With
End Sub
'-----------------------------------------------------------------------
Private Sub InvTextes()
'Inverse l'état afficher/masquer les textes
    With FenImage.TexteImg
        If .Visible Then
            .Visible = False
            FenPrincipal.ChkTextes.Checked = False
        Else
            ' During splash views the checkbox still flips, but the text only appears on the next
            ' real view.
            ' The title is shown on real views only: NumVueSuite already holds the next view.
            If FenImage.Titre.Visible Then
                .Visible = True
            End If
            FenPrincipal.ChkTextes.Checked = True
        End If
    End With
End Sub
'-----------------------------------------------------------------------
Private Sub InvUnites()
Dim Z As Integer
'Inverse l'état afficher/masquer des les unités
    With FenPrincipal
        If .ChkUnites.Checked Then
            For Z = 0 To FenImage.Unites.Length - 1
                FenImage.Unites(Z).Visible = False
                FenImage.Puiss(Z).Visible = False
            Next
            .ChkUnites.Checked = False
        Else
            If FenImage.Titre.Visible Then
                For Z = 0 To FenImage.Unites.Length - 1
                    FenImage.Unites(Z).Visible = True
                    FenImage.Puiss(Z).Visible = True
                Next
            End If
            .ChkUnites.Checked = True
        End If
    End With
End Sub
'-----------------------------------------------------------------------
Public Sub AfficheImg()
Dim Z As Integer
With FenImage
    If NumVueSuite < ImgDeb Then
        ' Each picture that is replaced is released, so that memory and file locks do not pile up
        ' over a looping series.
        If .BackgroundImage IsNot Nothing Then .BackgroundImage.Dispose()
        .BackgroundImage = Nothing
        ' Heights are reset before the Barre routines, whose Top positions are computed from these
        ' heights.
        .TexteImg.Height = HauteurTexte
        .Titre.Height = HauteurTitre
        ' Only values 1 to 4 lay out the window. Any other value leaves the previous positions in
        ' place.
        Select Case ModeRegle
            Case 1          'Règle en haut
                .GBRegle.Top = 0
                ' Marque0.Top must be set before BarreHorizontale, which copies it to MarqueMin
                ' and MarqueMax.
                .Marque0.Top = 23
                Call BarreHorizontale()
                'Image
                .ImgAff.Top = HauteurRegle
                .Regle.TickStyle = TickStyle.BottomRight
                .Regle.Top = 0
                .TexteImg.Top = .Height - .TexteImg.Height
                .Titre.Top = HauteurRegle
            Case 3          'Règle en bas
                .GBRegle.Top = .Height - HauteurRegle
                .Marque0.Top = 2
                Call BarreHorizontale()
                'Image
                .ImgAff.Top = 0
                .Regle.TickStyle = TickStyle.TopLeft
                .Regle.Top = 7
                .TexteImg.Top = .Height - .TexteImg.Height - HauteurRegle
                .Titre.Top = 0
            Case 2          'Règle à droite
                ' Marque0.Left must be set before BarreVerticale, which copies it to MarqueMin and
                ' MarqueMax.
                .GBRegle.Left = .Width - LargeurRegle
                .Marque0.Left = 1
                .Regle.Left = 15
                Call BarreVerticale()
                'Image
                .Regle.TickStyle = TickStyle.TopLeft
                ' This overrides the Left set by BarreVerticale to leave room for the ruler on the
                ' right.
                .ImgAff.Left = .Width - .ImgAff.Width - LargeurRegle
                .TexteImg.Left = 0
                .Titre.Left = 0
            Case 4          'Règle à gauche
                .GBRegle.Left = 0
                .Marque0.Left = 28
                .Regle.Left = 3
                Call BarreVerticale()
                'Image
                .Regle.TickStyle = TickStyle.BottomRight
                .ImgAff.Left = .Width - .ImgAff.Width
                .TexteImg.Left = LargeurRegle
                .Titre.Left = LargeurRegle
        End Select
        .TexteImg.Font = FenPrincipal.ExempleT.Font
        .TexteImg.BackColor = FenPrincipal.ExempleT.BackColor
        .TexteImg.ForeColor = FenPrincipal.ExempleT.ForeColor
        .Titre.Font = FenPrincipal.ExempleH.Font
        .Titre.BackColor = FenPrincipal.ExempleH.BackColor
        .Titre.ForeColor = FenPrincipal.ExempleH.ForeColor
        .BackColor = FenPrincipal.ExempleU.BackColor
        .GBRegle.Visible = True
        .Titre.Visible = True
        ' Texts and units are only switched on here. The splash branch and InvTextes/InvUnites
        ' hide them.
        If FenPrincipal.ChkTextes.Checked Then .TexteImg.Visible = True
        If FenPrincipal.ChkUnites.Checked Then
            For Z = 0 To FenImage.Unites.Length - 1
                FenImage.Unites(Z).Visible = True
                FenImage.Puiss(Z).Visible = True
            Next
        End If
        ' A missing image file leaves the picture empty instead of stopping the series.
        If .ImgAff.Image IsNot Nothing Then .ImgAff.Image.Dispose()
        If My.Computer.FileSystem.FileExists(RepImg & RechValImg(NumVueSuite, 2)) Then
            .ImgAff.Image = Image.FromFile(RepImg & RechValImg(NumVueSuite, 2))
        Else
            .ImgAff.Image = Nothing
        End If
        .TexteImg.Text = RechValImg(NumVueSuite, 1)
        Call ChargeUnites()
        Call AfficheTitre()
        ModeTouche = False
        ' A TrackBar rejects a Value outside Minimum to Maximum, so every real view number must
        ' lie in the ruler's range.
        .Regle.Value = NumVueSuite
    Else
        .GBRegle.Visible = False
        .Titre.Visible = False
        .TexteImg.Visible = False
        For Z = 0 To FenImage.Unites.Length - 1
            FenImage.Unites(Z).Visible = False
            FenImage.Puiss(Z).Visible = False
        Next
        .ImgAff.Height = .Height - 80
        ' On splash views the picture is a square 80 px shorter than the window, centred in both
        ' directions.
        .ImgAff.Width = .ImgAff.Height
        .ImgAff.Top = (.Height - .ImgAff.Height) / 2
        .ImgAff.Left = (.Width - .ImgAff.Width) / 2
        If .ImgAff.Image IsNot Nothing Then .ImgAff.Image.Dispose()
        If NumVueSuite = ImgDeb Then
            .ImgAff.Image = Image.FromFile(RepImg & TxtMsg("ImgDebut"))
        Else
            .ImgAff.Image = Image.FromFile(RepImg & TxtMsg("ImgFin"))
        End If
        ' Every splash resets the normal delay, so each series starts in its slow phase.
        .Temporisation.Interval = CInt(FenPrincipal.Delai.Text) * 1000
        If .BackgroundImage IsNot Nothing Then .BackgroundImage.Dispose()
        .BackgroundImage = Image.FromFile(LitInit("FichEtoiles"))
    End If
End With
ModeTouche = True
FenImage.ImgAff.Focus()
End Sub
'-----------------------------------------------------------------------
Public Function RechValImg(ByVal Val As Integer, ByVal ColRech As Integer) As String
Dim Z As Integer
'Retourne le contenu du fichier TxtImg en fonction des paramètres solicités.-
'Val -> valeur de l'image recherchée, ColRech -> colonne du tableau de retour.-
RechValImg = "999"
' Loops to NbrImg inclusive because the array's upper bound is NbrImg. Column 0 is the view
' number, 1 the caption, 2 the image file name.
For Z = 0 To NbrImg
    If CType(TxtImg(0, Z), Integer) = Val Then
        RechValImg = TxtImg(ColRech, Z)
        Exit For
    End If
Next
End Function
'-----------------------------------------------------------------------
Public Function RechValUni(ByVal Val As String, ByVal ColRech As Integer, ByVal ColRet As Integer) As String
Dim Z As Integer
'Retourne le contenu du fichier TxtUnit en fonction des paramètres solicités.-
'Val -> valeur de l'unité recherchée, ColRech -> colonne du tableau ou effectuer la recherche -
'ColRet -> colonne du tableau de retour. si ColRet = -1 retourne le numéro de l'élément trouvé.-
RechValUni = "999"
For Z = 0 To NbrUni
    If TabUnit(ColRech, Z) = Val Then
        If ColRet = -1 Then
            RechValUni = Z.ToString
        Else
            RechValUni = TabUnit(ColRet, Z)
        End If
        Exit For
    End If
Next
End Function
'-----------------------------------------------------------------------
Private Sub BarreHorizontale()
With FenImage
    .GBRegle.Left = 0
    .GBRegle.Width = .Width
    .GBRegle.Height = HauteurRegle
    .Regle.Orientation = Orientation.Horizontal
    .Regle.Left = 5
    .Regle.Width = .Width - 42
    .BtnRetour.Left = .Width - 37
    .BtnRetour.Top = 6
    ' This is the pixel where value 0 falls on the ruler: Left + (0 - Minimum) × Width / (Maximum
    ' - Minimum) - 4. Example: Width 600, Minimum -10, Maximum 20 gives 5 + 200 - 4 = 201.
    .Marque0.Left = ((0 - .Regle.Width) / (.Regle.Maximum - .Regle.Minimum)) * .Regle.Minimum + .Regle.Left - 4
    .MarqueMin.Left = .Regle.Left
    .MarqueMin.Top = .Marque0.Top
    .MarqueMax.Left = .Regle.Left + .Regle.Width - 25
    .MarqueMax.Top = .Marque0.Top
    .ImgAff.Height = .Height - HauteurRegle
    .ImgAff.Width = .ImgAff.Height
    .ImgAff.Left = .Width - .ImgAff.Width
    .TexteImg.Left = 0
    .TexteImg.Width = .Width - .ImgAff.Width
    .Titre.Left = 0
    .Titre.Width = .Width - .ImgAff.Width
End With
End Sub
'-----------------------------------------------------------------------
Private Sub BarreVerticale()
With FenImage
    .GBRegle.Top = 0
    .GBRegle.Width = LargeurRegle
    .GBRegle.Height = .Height
    .Regle.Orientation = Orientation.Vertical
    .Regle.Top = 5
    .Regle.Height = .Height - LargeurRegle
    .Regle.Width = 34
    .BtnRetour.Left = 10
    .BtnRetour.Top = .Height - 35
    ' On a vertical TrackBar, Maximum is at the top, so 0 lies Maximum × Height / (Maximum -
    ' Minimum) below Top. Example: Height 500, Minimum -10, Maximum 20, Top 5 gives CInt(338.3) -
    ' 11 = 327.
    .Marque0.Top = CInt((.Regle.Height / (.Regle.Maximum - .Regle.Minimum)) * .Regle.Maximum + .Regle.Top) - 11
    .MarqueMax.Top = 2
    .MarqueMax.Left = .Marque0.Left
    .MarqueMin.Top = .Regle.Top + .Regle.Height - 10
    .MarqueMin.Left = .Marque0.Left
    .ImgAff.Height = .Height
    .ImgAff.Width = .ImgAff.Height
    .ImgAff.Left = .Width - .ImgAff.Width
    .ImgAff.Top = 0
    .TexteImg.Width = .Width - .ImgAff.Width - LargeurRegle
    .TexteImg.Top = .Height - .TexteImg.Height
    .Titre.Width = .TexteImg.Width
    .Titre.Top = 0
End With
End Sub
'-----------------------------------------------------------------------
Public Sub ChargeUnites()
Dim Exposant As String
Dim ValPos As Integer
Dim Z As Integer
Dim PolUnites As New Font(FenPrincipal.ExempleU.Font.Name, FenPrincipal.ExempleU.Font.Size - 2, FenPrincipal.ExempleU.Font.Style)
For Z = 0 To FenImage.Unites.Length - 1
    ' Indexes LstUnitOui by position, so the list must hold at least as many items as there are
    ' Unites boxes.
    ValPos = CInt(RechValUni(FenPrincipal.LstUnitOui.Items(Z).ToString, NumLangage + 2, -1))
    ' Units whose name is missing from the current language column get "999" (= ImgSuite) and are
    ' skipped. Their Puiss and Unites boxes keep their previous text.
    If ValPos <> ImgSuite Then
        ' The exponent is the view number minus the unit's power in column 1. Example: view 5,
        ' unit power 3 gives 10 to the 2.
        Exposant = (NumVueSuite - CType(TabUnit(1, ValPos), Integer)).ToString
        FenImage.Puiss(Z).Clear()
        FenImage.Puiss(Z).SelectionFont = FenPrincipal.ExempleU.Font
        FenImage.Puiss(Z).SelectionCharOffset = 0
        ' The mantissa is the unit's column 0 value divided by the reference unit's column 0
        ' value. It is formatted with the current culture's decimal separator.
        FenImage.Puiss(Z).SelectedText = Format(CDbl(TabUnit(0, ValPos)) / CDbl(RechValUni(FenPrincipal.UnitRef.Text, NumLangage + 2, 0)), "0.00 ") & "x 10"
        FenImage.Puiss(Z).SelectionFont = PolUnites
        ' The exponent is raised by the point size of the smaller font and uses that font, so it
        ' reads as a superscript after "x 10".
        FenImage.Puiss(Z).SelectionCharOffset = PolUnites.SizeInPoints
        FenImage.Puiss(Z).SelectedText = Exposant
        FenImage.Unites(Z).Clear()
        FenImage.Unites(Z).SelectionFont = PolUnites
        FenImage.Unites(Z).SelectionCharOffset = PolUnites.SizeInPoints
        FenImage.Unites(Z).SelectedText = " "
        FenImage.Unites(Z).SelectionFont = FenPrincipal.ExempleU.Font
        FenImage.Unites(Z).SelectionCharOffset = 0
        FenImage.Unites(Z).SelectedText = FenPrincipal.LstUnitOui.Items(Z).ToString
    End If
Next
Call PositionUnites()
End Sub
'-----------------------------------------------------------------------
Private Sub AfficheTitre()
Dim ValPuiss As Integer = -999
Dim ValUnit, ValPlur As String
ValUnit = ""
ValPlur = ""
Dim Z, ValPos As Integer
' Picks, among the shown units, the one giving the smallest exponent that is zero or more. While
' only negative exponents are found, it keeps the largest one. Example: view 5 with unit powers 6
' and 3 gives -1, then 2, so 2 is kept.
For Z = 0 To FenImage.Unites.Length - 1
    ValPos = CInt(RechValUni(FenPrincipal.LstUnitOui.Items(Z).ToString, NumLangage + 2, -1))
    If ValPos <> ImgSuite Then
        If ValPuiss < 0 Then
            If NumVueSuite - CInt(TabUnit(1, ValPos)) > ValPuiss Then
                ValPuiss = NumVueSuite - CInt(TabUnit(1, ValPos))
                ' Column NumLangage + 2 holds the unit name and NumLangage + 4 its plural. Within
                ' 7 columns, NumLangage can be at most 2.
                ValUnit = TabUnit(NumLangage + 2, ValPos)
                ValPlur = TabUnit(NumLangage + 4, ValPos)
            End If
        Else
            If NumVueSuite - CInt(TabUnit(1, ValPos)) >= 0 And NumVueSuite - CInt(TabUnit(1, ValPos)) <= ValPuiss Then
                ValPuiss = NumVueSuite - CInt(TabUnit(1, ValPos))
                ValUnit = TabUnit(NumLangage + 2, ValPos)
                ValPlur = TabUnit(NumLangage + 4, ValPos)
            End If
        End If
    End If
Next
With FenImage
    .Titre.Clear()
    .Titre.SelectionFont = FenPrincipal.ExempleH.Font
    .Titre.SelectedText = vbCrLf & "10"
    .Titre.SelectionCharOffset = 10
    .Titre.SelectionFont = New Font(FenPrincipal.ExempleH.Font.Name, FenPrincipal.ExempleH.Font.Size - 2, FenPrincipal.ExempleH.Font.Style)
    ' Str adds a leading space to non-negative values, which is the only gap between the "10" and
    ' its exponent.
    .Titre.SelectedText = Str(NumVueSuite - PuissUnitRef)
    .Titre.SelectionCharOffset = 0
    .Titre.SelectionFont = FenPrincipal.ExempleH.Font
    .Titre.SelectedText = " = " & AfficheNum(NumVueSuite - PuissUnitRef, FenPrincipal.UnitRef.Text, RefPluriel) & vbCrLf & AfficheNum(ValPuiss, ValUnit, ValPlur)
    .Titre.SelectAll()
    .Titre.SelectionAlignment = HorizontalAlignment.Center
    .Titre.DeselectAll()
End With
End Sub
'-----------------------------------------------------------------------
Public Sub PositionUnites()
Dim Depas As Integer
Dim Z As Integer
With FenImage
    .Refresh()
    ' This is half of the free height between the title and the text box, so the unit rows are
    ' centred vertically. Example: 700 - 40 - 100 - 150 - 5 × 20 = 310, giving 155. If the rows
    ' need more room, it turns negative and the first rows overlap the title.
    Depas = (.Height - .Titre.Top - .Titre.Height - .TexteImg.Height - HautUnit * .Unites.Length) / 2
    For Z = 0 To .Unites.Length - 1
        .Puiss(Z).Height = HautUnit
        .Puiss(Z).Width = LargPuis
        .Puiss(Z).Top = HautUnit * Z + Depas + .Titre.Top + .Titre.Height
        .Puiss(Z).Left = .Titre.Left + CInt(.Titre.Width / 2) - CInt((LargUnit + LargPuis) / 2)
        .Unites(Z).Height = HautUnit
        .Unites(Z).Width = LargUnit
        .Unites(Z).Top = .Puiss(Z).Top
        .Unites(Z).Left = .Puiss(Z).Left + LargPuis
    Next
End With
End Sub
'-----------------------------------------------------------------------
Private Function AfficheNum(ByVal P As Integer, ByVal UnitTexte As String, ByVal UnitTextes As String) As String
'Retourne une représentation numérique (sous forme de texte) d'un nombre
'Ce nombre est presenté comme 1 suivi de P zéros.
'Exemples : 0 -> 1   1 -> 10   2 -> 100   3 --> 1 000 etc... - 2 -> 1/100   - 3 -> 1/1 000 etc...
'-----------------------------------------------------------------------
Dim Res As String = ""
Dim Z As Integer
' Groups zeros in threes counted from the 1. Examples: 4 gives "10 000", -4 gives "1/10 000". VB's
' Mod keeps the dividend's sign, and -3 Mod 3 is 0.
Select Case P
    Case Is > 0
        For Z = 1 To P
            Res = "0" & Res
            If (Z Mod 3 = 0) Then Res = " " & Res
        Next
    Case Is < 0
        For Z = P To -1
            If (Z Mod 3 = 0) Then Res = Res & " "
            Res = Res & "0"
        Next
        Res = "/1" & Res
End Select
Res = "1" & Res & " "
' Plural is used only above 1. For 1 and for fractions the singular is used.
If P > 0 Then
    Res = Res & UnitTextes.ToLower
Else
    Res = Res & UnitTexte.ToLower
End If
AfficheNum = Res
End Function
'-----------------------------------------------------------------------------
Public Sub VueSuivante()
With FenImage
    ' The timer interval doubles as the phase flag: equal to DelaiRapide means a fast pass over
    ' views already shown. The normal delay from Delai times 1000 must therefore differ from
    ' DelaiRapide, or the modes below misread their phase.
    Select Case ModeDef
        ' Mode 1 shows 0 down to Regle.Minimum at the normal delay, replays fast from Minimum + 2
        ' up to 0, shows 1 up to Maximum at the normal delay, replays fast from Maximum - 2 down
        ' to 0, and ends when -1 is reached. This relies on Minimum < -1 and Maximum > 1 so these
        ' equality tests are reached.
        Case 1  'Départ par valeur décroissante mais jamais moindre que la valeur minimale
            ' Pseudo-views run in a fixed cycle: ImgDeb (opening picture), real views, ImgFin,
            ' ImgSuite, and back to ImgDeb. AfficheImg shows the closing picture for both ImgFin
            ' and ImgSuite, so it stays up for two steps.
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = -1
                    NumVueSuite = 0
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = -1 Then
                        If .Temporisation.Interval = DelaiRapide Then
                            If NumVueSuite = -1 Then NumVueSuite = ImgFin
                        Else
                            If NumVueSuite = .Regle.Minimum Then Sens = -Sens
                            If NumVueSuite = .Regle.Maximum - 2 Then .Temporisation.Interval = DelaiRapide
                        End If
                    Else
                        If .Temporisation.Interval = DelaiRapide Then
                            If NumVueSuite = 1 Then .Temporisation.Interval = CInt(FenPrincipal.Delai.Text) * 1000
                        Else
                            If NumVueSuite = .Regle.Maximum Then Sens = -Sens
                            If NumVueSuite = .Regle.Minimum + 2 Then .Temporisation.Interval = DelaiRapide
                        End If
                    End If
            End Select
        ' Mode 2 mirrors mode 1: 0 up to Maximum, a fast pass back down to 0, -1 down to Minimum,
        ' then a fast pass up to 0, ending when 1 is reached.
        Case 2  'Départ par valeur croissante mais jamais supérieure à la valeur maximale
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = 1
                    NumVueSuite = 0
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = 1 Then
                        If .Temporisation.Interval = DelaiRapide Then
                            If NumVueSuite = 1 Then NumVueSuite = ImgFin
                        Else
                            If NumVueSuite = .Regle.Maximum Then Sens = -Sens
                            If NumVueSuite = .Regle.Minimum + 2 Then .Temporisation.Interval = DelaiRapide
                        End If
                    Else
                        If .Temporisation.Interval = DelaiRapide Then
                            If NumVueSuite = -1 Then .Temporisation.Interval = CInt(FenPrincipal.Delai.Text) * 1000
                        Else
                            If NumVueSuite = .Regle.Minimum Then Sens = -Sens
                            If NumVueSuite = .Regle.Maximum - 2 Then .Temporisation.Interval = DelaiRapide
                        End If
                    End If
            End Select
        ' Mode 3 shows Minimum up to Maximum at the normal delay, then makes a fast pass from
        ' Maximum - 2 down to Minimum. After the turn at Minimum it ends at Minimum + 1.
        Case 3  'Départ par valeur croissante avec passage par la valeur minimale
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = 1
                    NumVueSuite = .Regle.Minimum
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = 1 Then
                        If NumVueSuite = .Regle.Maximum Then Sens = -Sens
                        If .Temporisation.Interval = DelaiRapide And NumVueSuite = .Regle.Minimum + 1 Then NumVueSuite = ImgFin
                    Else
                        If NumVueSuite = .Regle.Maximum - 2 Then .Temporisation.Interval = DelaiRapide
                        If NumVueSuite = .Regle.Minimum Then Sens = -Sens
                    End If
            End Select
        ' Mode 4 mirrors mode 3, from Maximum down to Minimum and then a fast pass back up, ending
        ' at Maximum - 1.
        Case 4  'Départ par valeur décroissante avec passage par la valeur maximale
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = -1
                    NumVueSuite = .Regle.Maximum
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = -1 Then
                        If NumVueSuite = .Regle.Minimum Then Sens = -Sens
                        If .Temporisation.Interval = DelaiRapide And NumVueSuite = .Regle.Maximum - 1 Then NumVueSuite = ImgFin
                    Else
                        If NumVueSuite = .Regle.Minimum + 2 Then .Temporisation.Interval = DelaiRapide
                        If NumVueSuite = .Regle.Maximum Then Sens = -Sens
                    End If
            End Select
        ' Mode 5 never shows views below 0: a normal pass from 0 up to Maximum, then a fast pass
        ' down that ends at -1.
        Case 5  'Affichage d'un cycle directe puis retour rapide
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = 1
                    NumVueSuite = 0
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = 1 Then
                        If NumVueSuite = .Regle.Maximum Then
                            Sens = -Sens
                            .Temporisation.Interval = DelaiRapide
                        End If
                    Else
                        If NumVueSuite = -1 Then NumVueSuite = ImgFin
                    End If
            End Select
        ' Mode 6 never shows views above 0: a normal pass from 0 down to Minimum, then a fast pass
        ' up that ends at 1.
        Case 6  'Affichage d'un cycle rétrograde puis retour rapide
            Select Case NumVueSuite
                Case ImgDeb
                    Sens = -1
                    NumVueSuite = 0
                Case ImgFin
                    NumVueSuite = ImgSuite
                Case ImgSuite
                    NumVueSuite = ImgDeb
                    If Not FenPrincipal.ChkBoucle.Checked Then Call Fermeture()
                Case Else
                    NumVueSuite = NumVueSuite + Sens
                    If Sens = -1 Then
                        If NumVueSuite = .Regle.Minimum Then
                            Sens = -Sens
                            .Temporisation.Interval = DelaiRapide
                        End If
                    Else
                        If NumVueSuite = 1 Then NumVueSuite = ImgFin
                    End If
            End Select
    End Select
End With
End Sub
'-----------------------------------------------------------------------------
Private Sub AfficheVueSuivante()
    'Cette procédure ne devrait pas être utilisée car la fenêtre de la règle effectue ces actions
    With FenImage
        If .Regle.Value = NumVueSuite Then AfficheImg() Else .Regle.Value = NumVueSuite
        NumVueSuite = NumVueSuite + Sens
    End With
End Sub
'-----------------------------------------------------------------------
Public Sub Fermeture()
'Ferme la fenêtre d'affichage des images et revient à la fenêtre principale.-
FenImage.Close()
' Undoes one Sens step on NumVueSuite, which holds the next view rather than the one shown. A
' pseudo-view is kept as it is, so that a series that ends resumes at its opening picture.
If NumVueSuite < ImgDeb Then NumVueSuite = NumVueSuite - Sens
FenPrincipal.Show()
FenPrincipal.Focus()
End Sub
'-----------------------------------------------------------------------------
Public Sub LectureUnites()
'Passe en revu le tableau de lecture des unités et le répartit dans les deux listes
'de la fenêtre Principale.........
Dim Z As Integer
With FenPrincipal
    .UnitRef.Items.Clear()
    .LstUnitOui.Items.Clear()
    .LstUnitNon.Items.Clear()
    For Z = 0 To NbrUni
        .UnitRef.Items.Add(TabUnit(NumLangage + 2, Z))
        ' The string flag is converted implicitly to Boolean, so column 2 must hold a value that
        ' converts, such as True, False or a number.
        If TabUnit(2, Z) Then
            .LstUnitOui.Items.Add(TabUnit(NumLangage + 2, Z))
        Else
            .LstUnitNon.Items.Add(TabUnit(NumLangage + 2, Z))
        End If
    Next
    ' The reference unit is matched on column 3 against the settings key, then shown by its name
    ' in the current language.
    .UnitRef.Text = RechValUni(LitInit("UnitRef"), 3, NumLangage + 2)
End With
End Sub
'----------------------------------------------------------------------------
Public Sub ActionSouris(ByVal ClicSouris As MouseEventArgs)
'Défini les actions propres aux clics de la souris
If FenPrincipal.ChkManu.Checked Then
    Select Case ClicSouris.Button  'MouseButtons Choix du type de clic, variable : ClicSouris
        Case MouseButtons.Left
            Call AfficheImg()
            Call VueSuivante()
        Case MouseButtons.Right
            Call Retour()
        Case Else

    End Select
End If
End Sub
'----------------------------------------------------------------------------
Public Sub Retour()
With FenImage.Regle
    If Sens = 1 Then
        ' Moves the ruler one step against the current direction, clamped to its range.
        If .Value > .Minimum Then .Value -= 1
    Else
        If .Value < .Maximum Then .Value += 1
    End If
End With
End Sub
End Module
