' Les fenêtres sont les instances par défaut du programme : les tests ne tournent pas en parallèle.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Outils
    ''' <summary>
    ''' Fenêtre principale ouverte comme au premier démarrage : dans le dossier des fichiers de
    ''' données, sans fichier ini, donc avec les valeurs par défaut, et avec le fichier des unités
    ''' livré.
    ''' </summary>
    Function FenChargee() As FenPrincipal
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        IO.File.Delete("DimUniv.ini")
        IO.File.Copy(IO.Path.Combine("..", "..", "..", "..", "src", "DimUniv_uni.txt"), "DimUniv_uni.txt", True)
        Return Redemarrage()
    End Function

    ''' <summary>
    ''' Nouvelles fenêtres, dont le chargement relit le fichier ini, comme à un redémarrage.
    ''' </summary>
    Function Redemarrage() As FenPrincipal
        DimUniv.My.MyProject.Forms.FenImage = Nothing
        DimUniv.My.MyProject.Forms.FenPrincipal = Nothing
        Dim Fen = DimUniv.My.MyProject.Forms.FenPrincipal
        Fen.Show()
        Return Fen
    End Function

    ''' <summary>
    ''' La prochaine fenêtre des versions, ouverte en fenêtre modale, passe par Action puis se ferme
    ''' par OK, une fois sa boucle de messages lancée.
    ''' </summary>
    Sub AuProchainAPropos(Optional Action As Action(Of FenVersion) = Nothing)
        Dim Version = DimUniv.My.MyProject.Forms.FenVersion
        AddHandler Version.Shown, Sub() Version.BeginInvoke(Sub()
                                                                If Action IsNot Nothing Then Action(Version)
                                                                Version.BtnOK.PerformClick()
                                                            End Sub)
    End Sub

    Function FenImg() As FenImage
        Return DimUniv.My.MyProject.Forms.FenImage
    End Function
End Module
