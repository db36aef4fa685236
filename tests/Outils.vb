' Les fenêtres sont les instances par défaut du programme : les tests ne tournent pas en parallèle.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Outils
    ''' <summary>
    ''' Fenêtre principale ouverte comme au premier démarrage : dans le dossier des fichiers de
    ''' données, sans fichier ini, donc avec les valeurs par défaut.
    ''' </summary>
    Function FenChargee() As FenPrincipal
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        IO.File.Delete("DimUniv.ini")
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

    Function FenImg() As FenImage
        Return DimUniv.My.MyProject.Forms.FenImage
    End Function
End Module
