#Region "Imports"
#End Region

''' <summary>
'''   Classe de la fenêtre de la boite des Versions de DimUniv
''' </summary>
Friend Class FenVersion

    ''' <summary>
    ''' Stays True until the end of Load. The Resize, Aide, Version and language handlers ignore
    ''' their events while it is set, so the designer defaults and the loading code do not run them
    ''' early.
    ''' </summary>
    Private Init As Boolean = True                  ' Détecte la fin d'initialisation
    ''' <summary>
    ''' Width to restore when a text file is shown. Resize only updates it when the width is above
    ''' 600.
    ''' </summary>
    Private Largeur As Integer                      ' Largeur de la feuille
#Region "Boutons"

    '  Bouton OK
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOK.Click
        SauvegardeParametresIni()               ' Sauvegarde du fichier .ini
        Me.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' La fenêtre est chargée
    ''' </summary>
    Private Sub FenVersion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        SauvegardeParametresIni()               ' Sauvegarde du fichier .ini

        ' Bouton raz caché ?
        BtnRaZ.Visible = LitInit("RàZ") <> "Cacher"

        ' Masque message accueil et pense bête ?
        If LitInit("Démarrage") = "Cacher" Then ChkAideDemarrage.Visible = False
        If LitInit("InfoBulles") = "Cacher" Then ChkInfoBulles.Visible = False

        ' On lit dans dimUniv.ini
        ChkAideDemarrage.Checked = LitInit("Démarrage") = "VersionDem"
        ' The InfoBulles and Démarrage handlers have no Init guard. Setting Checked here can raise
        ' them and write the value back to the ini file.
        ChkInfoBulles.Checked = FenPrincipal.ToolTip.Active
        ' Keeps this window's tooltips in line with the main window's setting.
        ToolTip.Active = FenPrincipal.ToolTip.Active      ' Idem pour mettre af jour, c'est évident, mais ce n'est pas le cas !

        ' Lecture de la liste des langages
        LectureListeLangages(LstLangages)

        ' Un seul langage ?
        If LstLangages.Items.Count = 1 Then

            ' With a single language the combo is never set, so its change event has nothing to
            ' react to.
            LstLangages.Visible = False
            LblLangage.Visible = False

        Else
            ' Initiatisation du combo à la langue active
            LstLangages.Text = RenvoieNomLangage(NumLangage)

        End If

        AfficheLibelles()                       ' Libellés dans la langue choisie

        ' Tente de récupérer l'icône pour l'afficher si elle existe
        Try
            ' Any exception hides the picture box. A Nothing image is assigned without error and
            ' leaves an empty box.
            Icone.Image = FenPrincipal.IconeApp.Image

            ' Sinon on masque la case
        Catch
            Icone.Visible = False

        End Try

        ' Autres informations
        With My.Application.Info
            LblProduit.Text = .ProductName
            LblVersion.Text = "V " & .Version.Major & "." & .Version.Minor & "." & .Version.Build
            LblTitre.Text = .Title
            LblAuteur.Text = .Copyright
            LblContact.Text = .CompanyName
            ' The same Description is used as the link target when the label is clicked.
            LblSite.Text = .Description
            LblTypeDev.Text = .Trademark
        End With

        ' Taken before AfficheAideVersions can shrink the window, so it holds the designer width
        ' (client width 707).
        Largeur = Width                     ' Largeur de la fenêtre

        AfficheAideVersions()               ' Ouverture du fichier de l'aide des versions, s'il existe

        ' Must remain the last step. AfficheAideVersions changes Width and FormBorderStyle, which
        ' raises Resize, and that event must be skipped until loading is finished.
        Init = False        ' On permet de déclencher le redimensionnmeent

    End Sub
    ''' <summary>
    ''' Affiche les libellés dans la langue choise
    ''' </summary>
    Private Sub AfficheLibelles()

        ' Cases à cocher
        ChkInfoBulles.Text = TxtMsg("V02")                    ' infobulles
        ChkAideDemarrage.Text = TxtMsg("V03")               ' Démarrage
        ChkAide.Text = TxtMsg("V04")                        ' Aide
        ChkVersion.Text = TxtMsg("V05")                     ' Version

        ' Info-bulles
        ToolTip.SetToolTip(ChkAideDemarrage, TxtMsg("V06"))     ' Démarrage
        ToolTip.SetToolTip(ChkInfoBulles, TxtMsg("V07"))       ' Info Bulles
        ToolTip.SetToolTip(ChkAide, TxtMsg("V08"))           ' Aide
        ToolTip.SetToolTip(ChkVersion, TxtMsg("V09"))             ' Versions

        ' Bouton Annule en touche "Esc"
        ToolTip.SetToolTip(BtnOK, TxtMsg("V10"))                    ' Bouton OK

        ' Libelle de langage 
        LblLangage.Text = TxtMsg("V11")                     ' Libellé
        ToolTip.SetToolTip(LstLangages, TxtMsg("V12"))               ' Choix du langage

        ' Bouton raz
        BtnRaZ.Text = TxtMsg("V13")                         ' Libellé
        ToolTip.SetToolTip(BtnRaZ, TxtMsg("V14"))            ' Info-bulles

    End Sub
    ''' <summary>
    ''' Affiche des aides et versions...
    ''' </summary>
    Private Sub AfficheAideVersions()

        ' Teste si le fichier de l'aide version existe, y compris avec le langage du type FR sans le tiret bas :
        ChkAide.Visible = My.Computer.FileSystem.FileExists(My.Application.Info.AssemblyName & "_" & Mid(RenvoieNomLangage(NumLangage), 1, 2) & "_hlp.txt")
        ' The file name is built from the first two characters of the language name. For example,
        ' a language starting with "FR" gives "<assembly>_FR_ver.txt", looked up in the current
        ' directory.
        ChkVersion.Visible = My.Computer.FileSystem.FileExists(My.Application.Info.AssemblyName & "_" & Mid(RenvoieNomLangage(NumLangage), 1, 2) & "_ver.txt")

        ' Teste s'il existe et on interdit de cocher la case...
        If Not ChkAide.Visible Then ChkAide.Checked = False
        ' Unchecking raises the box handlers, which call this method again. The visibility is
        ' unchanged on that second pass, so the recursion stops there.
        If Not ChkVersion.Visible Then ChkVersion.Checked = False

        ' Traitement si l'une des cases est cochées
        If ChkAide.Checked Or ChkVersion.Checked Then

            ' Déclare le type de fichier qui contient l'aide ou la version
            Dim Fichier As String                       ' Chaine du nom de fichier

            ' Teste la case cochée
            If ChkAide.Checked Then                     ' Aide
                ' Help takes precedence if both boxes are checked. The handlers normally keep them
                ' exclusive.
                Fichier = "_hlp.txt"
            Else
                Fichier = "_ver.txt"                    ' Versions
            End If

            ' Ouverture du fichier
            Try
                ' The file is read as UTF-8. A read error leaves the text empty.
                TexteFichier.Text = My.Computer.FileSystem.ReadAllText(My.Application.Info.AssemblyName & "_" & Mid(RenvoieNomLangage(NumLangage), 1, 2) & Fichier, System.Text.Encoding.UTF8)

                ' Si le fichier n'existe pas, on donne une valeur rien à la chaine
            Catch
                TexteFichier.Text = ""

            End Try

            ' Affiche la case
            TexteFichier.Visible = True

            ' Permet le déplacement dans la fenêtre
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow

            ' Restaure la largeur
            Width = Largeur

        Else
            '  Si aucune case cochée ==> On masque le texte
            TexteFichier.Visible = False

            ' La hauteur n'est plus redimensionnable
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog

            ' Réduit la largeur pour masquer la zone de texte
            Width = TexteFichier.Location.X + 10

        End If

        ' Centrage de la feuille
        Me.Left = My.Computer.Screen.Bounds.Width / 2 - Me.Width / 2

    End Sub
#Region "Cases à cocher"
    ''' <summary>
    ''' Modification de la case d'affichage des infos bulles
    ''' </summary>
    ''' <param name="sender">Objet</param>
    Private Sub ChkInfoBulles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInfoBulles.CheckedChanged

        FenPrincipal.ToolTip.Active = ChkInfoBulles.Checked     ' Affiche ou masque les info-bulles de toutes les feuilles
        ' Stored as "True" or "False" by Boolean.ToString.
        EcritInit("InfoBulles", ChkInfoBulles.Checked.ToString)     ' Ecriture dans le fichier .ini
        ToolTip.Active = ChkInfoBulles.Checked                  ' Affiche ou masque les info-bulles, pour aue ce soit plus rapide à mettre à jour... en plus, c'est évident !

    End Sub
    ''' <summary>
    ''' Modification de la case d'afficher des Versions au démarrage
    ''' </summary>
    Private Sub ChkAideDemarrage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAideDemarrage.CheckedChanged

        If ChkAideDemarrage.Checked Then
            ' Load only compares against "VersionDem". "Cacher" written elsewhere hides the box
            ' instead.
            EcritInit("Démarrage", "VersionDem")            ' Écriture des versions
        Else
            EcritInit("Démarrage", "NonDem")                ' Écriture des versions
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Ouverture du site Web dimuniv en cliquant sur le lien
    ''' </summary>
    Private Sub LblSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblSite.LinkClicked

        ' Description must hold the web address given to Internet Explorer.
        Call System.Diagnostics.Process.Start("IExplore.exe", My.Application.Info.Description)
    End Sub

    ''' <summary>
    ''' Affiche l'aide
    ''' </summary>
    Private Sub ChkAide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAide.CheckedChanged

        ' Checking one box unchecks the other. That raises the other handler, so
        ' AfficheAideVersions runs twice per switch.
        If Not Init Then

            ' Si checked ==> Test version
            If ChkAide.Checked Then ChkVersion.Checked = False

            ' Affiche l'aide si checked sinon masque
            AfficheAideVersions()

        End If

    End Sub

    ''' <summary>
    ''' Affiche les versions
    ''' </summary>
    Private Sub ChkVersion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVersion.CheckedChanged

        If Not Init Then

            ' Si checked ==> Test aide
            If ChkVersion.Checked Then ChkAide.Checked = False

            ' Affiche les versions si checked sinon masque
            AfficheAideVersions()

        End If

    End Sub
    ''' <summary>
    ''' Redimensionnement de la feuille
    ''' </summary>
    Private Sub FenVersion_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If Init Then Exit Sub       ' Fin d'initialisation

        ' Fixe la hauteur
        Height = 590

        ' Doit on empêcher de redimensionner ?
        If TexteFichier.Visible Then

            ' Autorise le redimensionnement horizontal
            If Me.Width < 600 Then Me.Width = 600
            ' A margin of 30 px is kept. For example, a width of 700 with X at 300 gives a text
            ' box 370 wide.
            TexteFichier.Width = Me.Width - TexteFichier.Location.X - 30
            ' The style is set only when it changes: under Mono setting it again resizes the window,
            ' which raises Resize again without end.
            If FormBorderStyle <> FormBorderStyle.SizableToolWindow Then FormBorderStyle = FormBorderStyle.SizableToolWindow

        Else
            ' Fixe la largeur et empêche de redimensionner
            Width = TexteFichier.Location.X + 10
            If FormBorderStyle <> FormBorderStyle.FixedDialog Then FormBorderStyle = FormBorderStyle.FixedDialog

        End If
        ' Mémorise la largeur actuelle de la feuille
        If Width > 600 Then Largeur = Width

        ' Centres horizontally on the full screen width. The result is rounded to an Integer.
        Me.Left = My.Computer.Screen.Bounds.Width / 2 - Me.Width / 2
    End Sub

    ''' <summary>
    ''' Modification du langage : évènement déclenché
    ''' </summary>
    Private Sub LstLangages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstLangages.SelectedIndexChanged

        ' Evite l'initialisation
        If Init Then Exit Sub

        ' Mise à jour du numéro du langage
        ReperageNumLangage(LstLangages.Text)

        ' NumLangage has just been updated, and both calls below read it for labels and file
        ' names.
        AfficheLibelles()                   ' Affiche les libellés de la fenêtre
        AfficheAideVersions()                   ' Affiche l'aide et la version si cochées

    End Sub
    ''' <summary>
    ''' Remise à zéro des paramètres après confirmation
    ''' </summary>
    Private Sub BtnRaZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRaZ.Click
        ' Settings are reset only on Yes.
        If MsgBox(TxtMsg("V15"), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then

            ' On remet tout au départ
            ParametresValeursDefaut()

            AfficheLibelles()                   ' Affiche les libellés de la fenêtre
            AfficheAideVersions()                   ' Affiche l'aide et la version si cochées

            Me.Close()

        End If

    End Sub

End Class
