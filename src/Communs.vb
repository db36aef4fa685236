''' <summary>
''' Paramètres du fichier ini et textes des fenêtres dans le langage choisi.
''' </summary>
Module Communs
'===========================================================================================================
'Déclaration des variables modulaires
'------------------------------------
Public NumLangage As Integer        'Numéro du langage actuel (1 français, 2 anglais)
Private Parametres As New Dictionary(Of String, String)    'Paramètres lus dans le fichier ini (clé, valeur)
Private TabMsg() As String          'Lignes du fichier des messages : clé²langage 1²langage 2...
'===========================================================================================================
Public Sub InitialisationsDebutApplication()
'Lit le fichier ini, ou les valeurs par défaut s'il n'existe pas encore.-
If My.Computer.FileSystem.FileExists(NomFichIni()) Then
    LectureIni(NomFichIni())
Else
    ParametresValeursDefaut()
End If
End Sub
'-----------------------------------------------------------------------
Public Sub ParametresValeursDefaut()
'Remet tous les paramètres à leur valeur par défaut et les écrit dans le fichier ini.-
LectureIni(My.Application.Info.AssemblyName & "_def.ini")
SauvegardeParametresIni()
End Sub
'-----------------------------------------------------------------------
Private Sub LectureIni(ByVal Fichier As String)
'Charge en mémoire un fichier de paramètres, une ligne Clé=Valeur par paramètre, et en tire le langage.-
Dim Pos As Integer
Parametres.Clear()
For Each Ligne As String In Split(My.Computer.FileSystem.ReadAllText(Fichier, System.Text.Encoding.UTF8), vbNewLine)
    Pos = InStr(Ligne, "=")
    If Pos > 0 Then Parametres(Left(Ligne, Pos - 1)) = Mid(Ligne, Pos + 1)
Next
NumLangage = CInt(LitInit("Langage"))
End Sub
'-----------------------------------------------------------------------
Public Function LitInit(ByVal Cle As String) As String
'Retourne la valeur d'un paramètre, ou une chaine vide s'il n'existe pas.-
LitInit = ""
If Parametres.ContainsKey(Cle) Then LitInit = Parametres(Cle)
End Function
'-----------------------------------------------------------------------
Public Sub EcritInit(ByVal Cle As String, ByVal Valeur As String)
'Modifie un paramètre en mémoire ; SauvegardeParametresIni l'écrit dans le fichier.-
Parametres(Cle) = Valeur
End Sub
'-----------------------------------------------------------------------
Public Sub SauvegardeParametresIni()
Dim Txt As String = ""
For Each Param As KeyValuePair(Of String, String) In Parametres
    Txt = Txt & Param.Key & "=" & Param.Value & vbNewLine
Next
My.Computer.FileSystem.WriteAllText(NomFichIni(), Txt, False)
End Sub
'-----------------------------------------------------------------------
Private Function NomFichIni() As String
NomFichIni = My.Application.Info.AssemblyName & ".ini"
End Function
'-----------------------------------------------------------------------
Public Sub InitialisationsLibellesApplication()
'Lecture du fichier des messages : la première ligne donne les noms des langages.-
TabMsg = Split(My.Computer.FileSystem.ReadAllText(My.Application.Info.AssemblyName & "_lng.txt", System.Text.Encoding.UTF8), vbNewLine)
End Sub
'-----------------------------------------------------------------------
Public Function TxtMsg(ByVal Cle As String) As String
Dim Elmt() As String
'Retourne le texte d'une clé dans le langage actuel, ou une chaine vide si la clé n'existe pas.-
TxtMsg = ""
For Z As Integer = 1 To TabMsg.Length - 1
    Elmt = Split(TabMsg(Z), "²")
    If Elmt(0) = Cle Then
        TxtMsg = Elmt(NumLangage)
        Exit For
    End If
Next
End Function
'-----------------------------------------------------------------------
Public Function RenvoieNomLangage(ByVal Num As Integer) As String
RenvoieNomLangage = NomsLangages()(Num)
End Function
'-----------------------------------------------------------------------
Private Function NomsLangages() As String()
'La première ligne du fichier des messages : un champ vide ou un titre, puis le nom de chaque langage.-
NomsLangages = Split(TabMsg(0), "²")
End Function
'-----------------------------------------------------------------------
Public Sub LectureListeLangages(ByVal Liste As ComboBox)
Dim Noms() As String = NomsLangages()
Liste.Items.Clear()
For Z As Integer = 1 To Noms.Length - 1
    Liste.Items.Add(Noms(Z))
Next
End Sub
'-----------------------------------------------------------------------
Public Sub ReperageNumLangage(ByVal Nom As String)
'Le langage choisi dans la liste devient le langage actuel, gardé dans le fichier ini.-
NumLangage = Array.IndexOf(NomsLangages(), Nom)
EcritInit("Langage", CStr(NumLangage))
End Sub
End Module
