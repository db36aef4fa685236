<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenPrincipal
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents OptRegleDroite As System.Windows.Forms.RadioButton
    Public WithEvents OptRegleGauche As System.Windows.Forms.RadioButton
    Public WithEvents OptRegleBas As System.Windows.Forms.RadioButton
    Public WithEvents OptRegleHaut As System.Windows.Forms.RadioButton
    Public WithEvents CadreAffRegle As System.Windows.Forms.GroupBox
    Public WithEvents UnitRef As System.Windows.Forms.ComboBox
    Public WithEvents LstUnitNon As System.Windows.Forms.ListBox
    Public WithEvents LstUnitOui As System.Windows.Forms.ListBox
    Public WithEvents BtnPlus As System.Windows.Forms.Button
    Public WithEvents BtnMoins As System.Windows.Forms.Button
    Public WithEvents LblSelect As System.Windows.Forms.Label
    Public WithEvents LblDispo As System.Windows.Forms.Label
    Public WithEvents LblUnit As System.Windows.Forms.Label
    Public WithEvents CadreChoixUnites As System.Windows.Forms.GroupBox
    Public WithEvents BtnPoliceU As System.Windows.Forms.Button
    Public WithEvents BtnCouleurU As System.Windows.Forms.Button
    Public WithEvents BtnFondU As System.Windows.Forms.Button
    Public WithEvents ChkUnites As System.Windows.Forms.CheckBox
    Public WithEvents ExempleU As System.Windows.Forms.Label
    Public WithEvents CadreUnites As System.Windows.Forms.GroupBox
    Public WithEvents CadreModeDef As System.Windows.Forms.GroupBox
    Public WithEvents OptSuiteCont As System.Windows.Forms.RadioButton
    Public WithEvents OptSuiteDem As System.Windows.Forms.RadioButton
    Public WithEvents Delai As System.Windows.Forms.ComboBox
    Public WithEvents ChkAuto As System.Windows.Forms.CheckBox
    Public WithEvents ChkManu As System.Windows.Forms.CheckBox
    Public WithEvents LblDelai As System.Windows.Forms.Label
    Public WithEvents CadreOptionDef As System.Windows.Forms.GroupBox
    Public WithEvents BtnQuitter As System.Windows.Forms.Button
    Public WithEvents ChkBoucle As System.Windows.Forms.CheckBox
    Public WithEvents CadreOptionsDiverses As System.Windows.Forms.GroupBox
    Public WithEvents ChkTextes As System.Windows.Forms.CheckBox
    Public WithEvents BtnFondT As System.Windows.Forms.Button
    Public WithEvents BtnCouleurT As System.Windows.Forms.Button
    Public WithEvents BtnPoliceT As System.Windows.Forms.Button
    Public WithEvents ExempleT As System.Windows.Forms.Label
    Public WithEvents CadreTextes As System.Windows.Forms.GroupBox
    Public WithEvents BtnVersion As System.Windows.Forms.Button
    Public WithEvents BtnDemarrer As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenPrincipal))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LstUnitOui = New System.Windows.Forms.ListBox()
        Me.CadreAffRegle = New System.Windows.Forms.GroupBox()
        Me.OptRegleDroite = New System.Windows.Forms.RadioButton()
        Me.OptRegleGauche = New System.Windows.Forms.RadioButton()
        Me.OptRegleBas = New System.Windows.Forms.RadioButton()
        Me.OptRegleHaut = New System.Windows.Forms.RadioButton()
        Me.CadreChoixUnites = New System.Windows.Forms.GroupBox()
        Me.UnitRef = New System.Windows.Forms.ComboBox()
        Me.LstUnitNon = New System.Windows.Forms.ListBox()
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.BtnMoins = New System.Windows.Forms.Button()
        Me.LblSelect = New System.Windows.Forms.Label()
        Me.LblDispo = New System.Windows.Forms.Label()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.CadreUnites = New System.Windows.Forms.GroupBox()
        Me.BtnPoliceU = New System.Windows.Forms.Button()
        Me.BtnCouleurU = New System.Windows.Forms.Button()
        Me.BtnFondU = New System.Windows.Forms.Button()
        Me.ChkUnites = New System.Windows.Forms.CheckBox()
        Me.ExempleU = New System.Windows.Forms.Label()
        Me.CadreModeDef = New System.Windows.Forms.GroupBox()
        Me.OptMode6 = New System.Windows.Forms.RadioButton()
        Me.OptMode5 = New System.Windows.Forms.RadioButton()
        Me.OptMode3 = New System.Windows.Forms.RadioButton()
        Me.OptMode4 = New System.Windows.Forms.RadioButton()
        Me.OptMode2 = New System.Windows.Forms.RadioButton()
        Me.OptMode1 = New System.Windows.Forms.RadioButton()
        Me.CadreOptionDef = New System.Windows.Forms.GroupBox()
        Me.OptSuiteCont = New System.Windows.Forms.RadioButton()
        Me.OptSuiteDem = New System.Windows.Forms.RadioButton()
        Me.Delai = New System.Windows.Forms.ComboBox()
        Me.ChkAuto = New System.Windows.Forms.CheckBox()
        Me.ChkManu = New System.Windows.Forms.CheckBox()
        Me.LblDelai = New System.Windows.Forms.Label()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.CadreOptionsDiverses = New System.Windows.Forms.GroupBox()
        Me.ChkBoucle = New System.Windows.Forms.CheckBox()
        Me.CadreTextes = New System.Windows.Forms.GroupBox()
        Me.ChkTextes = New System.Windows.Forms.CheckBox()
        Me.BtnFondT = New System.Windows.Forms.Button()
        Me.BtnCouleurT = New System.Windows.Forms.Button()
        Me.BtnPoliceT = New System.Windows.Forms.Button()
        Me.ExempleT = New System.Windows.Forms.Label()
        Me.BtnVersion = New System.Windows.Forms.Button()
        Me.BtnDemarrer = New System.Windows.Forms.Button()
        Me.ChoixCouleur = New System.Windows.Forms.ColorDialog()
        Me.ChoixPolice = New System.Windows.Forms.FontDialog()
        Me.IconeApp = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CadreTitre = New System.Windows.Forms.GroupBox()
        Me.BtnFondH = New System.Windows.Forms.Button()
        Me.BtnCouleurH = New System.Windows.Forms.Button()
        Me.BtnPoliceH = New System.Windows.Forms.Button()
        Me.ExempleH = New System.Windows.Forms.Label()
        Me.CadreAffRegle.SuspendLayout()
        Me.CadreChoixUnites.SuspendLayout()
        Me.CadreUnites.SuspendLayout()
        Me.CadreModeDef.SuspendLayout()
        Me.CadreOptionDef.SuspendLayout()
        Me.CadreOptionsDiverses.SuspendLayout()
        Me.CadreTextes.SuspendLayout()
        CType(Me.IconeApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CadreTitre.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'LstUnitOui
        '
        Me.LstUnitOui.BackColor = System.Drawing.SystemColors.Window
        Me.LstUnitOui.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstUnitOui.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstUnitOui.Location = New System.Drawing.Point(217, 79)
        Me.LstUnitOui.Name = "LstUnitOui"
        Me.LstUnitOui.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstUnitOui.Size = New System.Drawing.Size(137, 290)
        Me.LstUnitOui.TabIndex = 18
        Me.ToolTip.SetToolTip(Me.LstUnitOui, "Liste des unités sélectionnées")
        '
        'CadreAffRegle
        '
        Me.CadreAffRegle.BackColor = System.Drawing.SystemColors.Control
        Me.CadreAffRegle.Controls.Add(Me.OptRegleDroite)
        Me.CadreAffRegle.Controls.Add(Me.OptRegleGauche)
        Me.CadreAffRegle.Controls.Add(Me.OptRegleBas)
        Me.CadreAffRegle.Controls.Add(Me.OptRegleHaut)
        Me.CadreAffRegle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreAffRegle.Location = New System.Drawing.Point(201, 166)
        Me.CadreAffRegle.Name = "CadreAffRegle"
        Me.CadreAffRegle.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreAffRegle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreAffRegle.Size = New System.Drawing.Size(185, 121)
        Me.CadreAffRegle.TabIndex = 26
        Me.CadreAffRegle.TabStop = False
        Me.CadreAffRegle.Text = "Affichage de la règle"
        '
        'OptRegleDroite
        '
        Me.OptRegleDroite.BackColor = System.Drawing.SystemColors.Control
        Me.OptRegleDroite.Checked = True
        Me.OptRegleDroite.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptRegleDroite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptRegleDroite.Location = New System.Drawing.Point(112, 56)
        Me.OptRegleDroite.Name = "OptRegleDroite"
        Me.OptRegleDroite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptRegleDroite.Size = New System.Drawing.Size(65, 17)
        Me.OptRegleDroite.TabIndex = 30
        Me.OptRegleDroite.TabStop = True
        Me.OptRegleDroite.Text = "droite"
        Me.OptRegleDroite.UseVisualStyleBackColor = False
        '
        'OptRegleGauche
        '
        Me.OptRegleGauche.BackColor = System.Drawing.SystemColors.Control
        Me.OptRegleGauche.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptRegleGauche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptRegleGauche.Location = New System.Drawing.Point(16, 56)
        Me.OptRegleGauche.Name = "OptRegleGauche"
        Me.OptRegleGauche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptRegleGauche.Size = New System.Drawing.Size(73, 17)
        Me.OptRegleGauche.TabIndex = 29
        Me.OptRegleGauche.TabStop = True
        Me.OptRegleGauche.Text = "gauche"
        Me.OptRegleGauche.UseVisualStyleBackColor = False
        '
        'OptRegleBas
        '
        Me.OptRegleBas.BackColor = System.Drawing.SystemColors.Control
        Me.OptRegleBas.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptRegleBas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptRegleBas.Location = New System.Drawing.Point(64, 88)
        Me.OptRegleBas.Name = "OptRegleBas"
        Me.OptRegleBas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptRegleBas.Size = New System.Drawing.Size(65, 17)
        Me.OptRegleBas.TabIndex = 28
        Me.OptRegleBas.TabStop = True
        Me.OptRegleBas.Text = "bas"
        Me.OptRegleBas.UseVisualStyleBackColor = False
        '
        'OptRegleHaut
        '
        Me.OptRegleHaut.BackColor = System.Drawing.SystemColors.Control
        Me.OptRegleHaut.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptRegleHaut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptRegleHaut.Location = New System.Drawing.Point(64, 24)
        Me.OptRegleHaut.Name = "OptRegleHaut"
        Me.OptRegleHaut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptRegleHaut.Size = New System.Drawing.Size(65, 17)
        Me.OptRegleHaut.TabIndex = 27
        Me.OptRegleHaut.TabStop = True
        Me.OptRegleHaut.Text = "haut"
        Me.OptRegleHaut.UseVisualStyleBackColor = False
        '
        'CadreChoixUnites
        '
        Me.CadreChoixUnites.BackColor = System.Drawing.SystemColors.Control
        Me.CadreChoixUnites.Controls.Add(Me.UnitRef)
        Me.CadreChoixUnites.Controls.Add(Me.LstUnitNon)
        Me.CadreChoixUnites.Controls.Add(Me.LstUnitOui)
        Me.CadreChoixUnites.Controls.Add(Me.BtnPlus)
        Me.CadreChoixUnites.Controls.Add(Me.BtnMoins)
        Me.CadreChoixUnites.Controls.Add(Me.LblSelect)
        Me.CadreChoixUnites.Controls.Add(Me.LblDispo)
        Me.CadreChoixUnites.Controls.Add(Me.LblUnit)
        Me.CadreChoixUnites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreChoixUnites.Location = New System.Drawing.Point(393, 166)
        Me.CadreChoixUnites.Name = "CadreChoixUnites"
        Me.CadreChoixUnites.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreChoixUnites.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreChoixUnites.Size = New System.Drawing.Size(374, 391)
        Me.CadreChoixUnites.TabIndex = 10
        Me.CadreChoixUnites.TabStop = False
        Me.CadreChoixUnites.Text = "unités"
        '
        'UnitRef
        '
        Me.UnitRef.BackColor = System.Drawing.SystemColors.Window
        Me.UnitRef.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitRef.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitRef.Location = New System.Drawing.Point(192, 18)
        Me.UnitRef.Name = "UnitRef"
        Me.UnitRef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitRef.Size = New System.Drawing.Size(137, 21)
        Me.UnitRef.TabIndex = 12
        '
        'LstUnitNon
        '
        Me.LstUnitNon.BackColor = System.Drawing.SystemColors.Window
        Me.LstUnitNon.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstUnitNon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstUnitNon.Location = New System.Drawing.Point(21, 79)
        Me.LstUnitNon.Name = "LstUnitNon"
        Me.LstUnitNon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstUnitNon.Size = New System.Drawing.Size(137, 290)
        Me.LstUnitNon.Sorted = True
        Me.LstUnitNon.TabIndex = 15
        '
        'BtnPlus
        '
        Me.BtnPlus.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlus.Image = CType(resources.GetObject("BtnPlus.Image"), System.Drawing.Image)
        Me.BtnPlus.Location = New System.Drawing.Point(172, 103)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlus.Size = New System.Drawing.Size(30, 32)
        Me.BtnPlus.TabIndex = 16
        Me.BtnPlus.UseVisualStyleBackColor = False
        '
        'BtnMoins
        '
        Me.BtnMoins.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMoins.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMoins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMoins.Image = CType(resources.GetObject("BtnMoins.Image"), System.Drawing.Image)
        Me.BtnMoins.Location = New System.Drawing.Point(172, 151)
        Me.BtnMoins.Name = "BtnMoins"
        Me.BtnMoins.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMoins.Size = New System.Drawing.Size(30, 32)
        Me.BtnMoins.TabIndex = 17
        Me.BtnMoins.UseVisualStyleBackColor = False
        '
        'LblSelect
        '
        Me.LblSelect.BackColor = System.Drawing.SystemColors.Control
        Me.LblSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSelect.Location = New System.Drawing.Point(214, 55)
        Me.LblSelect.Name = "LblSelect"
        Me.LblSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSelect.Size = New System.Drawing.Size(137, 17)
        Me.LblSelect.TabIndex = 14
        Me.LblSelect.Text = "unités sélectionnées"
        Me.LblSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDispo
        '
        Me.LblDispo.BackColor = System.Drawing.SystemColors.Control
        Me.LblDispo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDispo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDispo.Location = New System.Drawing.Point(22, 55)
        Me.LblDispo.Name = "LblDispo"
        Me.LblDispo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDispo.Size = New System.Drawing.Size(137, 17)
        Me.LblDispo.TabIndex = 13
        Me.LblDispo.Text = "unités disponibles"
        Me.LblDispo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblUnit
        '
        Me.LblUnit.BackColor = System.Drawing.SystemColors.Control
        Me.LblUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUnit.Location = New System.Drawing.Point(80, 21)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUnit.Size = New System.Drawing.Size(97, 17)
        Me.LblUnit.TabIndex = 11
        Me.LblUnit.Text = "unité de référence"
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CadreUnites
        '
        Me.CadreUnites.BackColor = System.Drawing.SystemColors.Control
        Me.CadreUnites.Controls.Add(Me.BtnPoliceU)
        Me.CadreUnites.Controls.Add(Me.BtnCouleurU)
        Me.CadreUnites.Controls.Add(Me.BtnFondU)
        Me.CadreUnites.Controls.Add(Me.ChkUnites)
        Me.CadreUnites.Controls.Add(Me.ExempleU)
        Me.CadreUnites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreUnites.Location = New System.Drawing.Point(9, 293)
        Me.CadreUnites.Name = "CadreUnites"
        Me.CadreUnites.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreUnites.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreUnites.Size = New System.Drawing.Size(185, 129)
        Me.CadreUnites.TabIndex = 31
        Me.CadreUnites.TabStop = False
        Me.CadreUnites.Text = "unites"
        '
        'BtnPoliceU
        '
        Me.BtnPoliceU.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPoliceU.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPoliceU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPoliceU.Location = New System.Drawing.Point(14, 48)
        Me.BtnPoliceU.Name = "BtnPoliceU"
        Me.BtnPoliceU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPoliceU.Size = New System.Drawing.Size(45, 30)
        Me.BtnPoliceU.TabIndex = 33
        Me.BtnPoliceU.Text = "police"
        Me.BtnPoliceU.UseVisualStyleBackColor = False
        '
        'BtnCouleurU
        '
        Me.BtnCouleurU.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurU.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurU.Location = New System.Drawing.Point(70, 48)
        Me.BtnCouleurU.Name = "BtnCouleurU"
        Me.BtnCouleurU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCouleurU.Size = New System.Drawing.Size(45, 30)
        Me.BtnCouleurU.TabIndex = 34
        Me.BtnCouleurU.Text = "coul."
        Me.BtnCouleurU.UseVisualStyleBackColor = False
        '
        'BtnFondU
        '
        Me.BtnFondU.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFondU.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFondU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFondU.Location = New System.Drawing.Point(126, 48)
        Me.BtnFondU.Name = "BtnFondU"
        Me.BtnFondU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFondU.Size = New System.Drawing.Size(45, 30)
        Me.BtnFondU.TabIndex = 35
        Me.BtnFondU.Text = "fond"
        Me.BtnFondU.UseVisualStyleBackColor = False
        '
        'ChkUnites
        '
        Me.ChkUnites.BackColor = System.Drawing.SystemColors.Control
        Me.ChkUnites.Checked = True
        Me.ChkUnites.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUnites.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkUnites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkUnites.Location = New System.Drawing.Point(16, 24)
        Me.ChkUnites.Name = "ChkUnites"
        Me.ChkUnites.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkUnites.Size = New System.Drawing.Size(161, 17)
        Me.ChkUnites.TabIndex = 32
        Me.ChkUnites.Text = "fen unités"
        Me.ChkUnites.UseVisualStyleBackColor = False
        '
        'ExempleU
        '
        Me.ExempleU.BackColor = System.Drawing.SystemColors.Control
        Me.ExempleU.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExempleU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExempleU.Location = New System.Drawing.Point(8, 88)
        Me.ExempleU.Name = "ExempleU"
        Me.ExempleU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExempleU.Size = New System.Drawing.Size(169, 33)
        Me.ExempleU.TabIndex = 36
        Me.ExempleU.Text = "Exemple"
        Me.ExempleU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CadreModeDef
        '
        Me.CadreModeDef.BackColor = System.Drawing.SystemColors.Control
        Me.CadreModeDef.Controls.Add(Me.OptMode6)
        Me.CadreModeDef.Controls.Add(Me.OptMode5)
        Me.CadreModeDef.Controls.Add(Me.OptMode3)
        Me.CadreModeDef.Controls.Add(Me.OptMode4)
        Me.CadreModeDef.Controls.Add(Me.OptMode2)
        Me.CadreModeDef.Controls.Add(Me.OptMode1)
        Me.CadreModeDef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreModeDef.Location = New System.Drawing.Point(9, 63)
        Me.CadreModeDef.Name = "CadreModeDef"
        Me.CadreModeDef.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreModeDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreModeDef.Size = New System.Drawing.Size(757, 97)
        Me.CadreModeDef.TabIndex = 5
        Me.CadreModeDef.TabStop = False
        Me.CadreModeDef.Text = "défile "
        '
        'OptMode6
        '
        Me.OptMode6.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode6.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode6.Location = New System.Drawing.Point(500, 56)
        Me.OptMode6.Name = "OptMode6"
        Me.OptMode6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode6.Size = New System.Drawing.Size(212, 41)
        Me.OptMode6.TabIndex = 15
        Me.OptMode6.Text = "opt6"
        Me.OptMode6.UseVisualStyleBackColor = False
        '
        'OptMode5
        '
        Me.OptMode5.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode5.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode5.Location = New System.Drawing.Point(500, 16)
        Me.OptMode5.Name = "OptMode5"
        Me.OptMode5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode5.Size = New System.Drawing.Size(212, 41)
        Me.OptMode5.TabIndex = 14
        Me.OptMode5.Text = "opt5"
        Me.OptMode5.UseVisualStyleBackColor = False
        '
        'OptMode3
        '
        Me.OptMode3.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode3.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode3.Location = New System.Drawing.Point(300, 16)
        Me.OptMode3.Name = "OptMode3"
        Me.OptMode3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode3.Size = New System.Drawing.Size(166, 41)
        Me.OptMode3.TabIndex = 12
        Me.OptMode3.Text = "opt3"
        Me.OptMode3.UseVisualStyleBackColor = False
        '
        'OptMode4
        '
        Me.OptMode4.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode4.Location = New System.Drawing.Point(300, 56)
        Me.OptMode4.Name = "OptMode4"
        Me.OptMode4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode4.Size = New System.Drawing.Size(166, 32)
        Me.OptMode4.TabIndex = 13
        Me.OptMode4.TabStop = True
        Me.OptMode4.Text = "opt4"
        Me.OptMode4.UseVisualStyleBackColor = False
        '
        'OptMode2
        '
        Me.OptMode2.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode2.Location = New System.Drawing.Point(100, 56)
        Me.OptMode2.Name = "OptMode2"
        Me.OptMode2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode2.Size = New System.Drawing.Size(190, 32)
        Me.OptMode2.TabIndex = 11
        Me.OptMode2.TabStop = True
        Me.OptMode2.Text = "opt2"
        Me.OptMode2.UseVisualStyleBackColor = False
        '
        'OptMode1
        '
        Me.OptMode1.BackColor = System.Drawing.SystemColors.Control
        Me.OptMode1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptMode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptMode1.Location = New System.Drawing.Point(100, 16)
        Me.OptMode1.Name = "OptMode1"
        Me.OptMode1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptMode1.Size = New System.Drawing.Size(180, 41)
        Me.OptMode1.TabIndex = 10
        Me.OptMode1.TabStop = True
        Me.OptMode1.Text = "opt1"
        Me.OptMode1.UseVisualStyleBackColor = False
        '
        'CadreOptionDef
        '
        Me.CadreOptionDef.BackColor = System.Drawing.SystemColors.Control
        Me.CadreOptionDef.Controls.Add(Me.OptSuiteCont)
        Me.CadreOptionDef.Controls.Add(Me.OptSuiteDem)
        Me.CadreOptionDef.Controls.Add(Me.Delai)
        Me.CadreOptionDef.Controls.Add(Me.ChkAuto)
        Me.CadreOptionDef.Controls.Add(Me.ChkManu)
        Me.CadreOptionDef.Controls.Add(Me.LblDelai)
        Me.CadreOptionDef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreOptionDef.Location = New System.Drawing.Point(9, 166)
        Me.CadreOptionDef.Name = "CadreOptionDef"
        Me.CadreOptionDef.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreOptionDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreOptionDef.Size = New System.Drawing.Size(185, 121)
        Me.CadreOptionDef.TabIndex = 19
        Me.CadreOptionDef.TabStop = False
        Me.CadreOptionDef.Text = "Options de défilement "
        '
        'OptSuiteCont
        '
        Me.OptSuiteCont.BackColor = System.Drawing.SystemColors.Control
        Me.OptSuiteCont.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSuiteCont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSuiteCont.Location = New System.Drawing.Point(104, 88)
        Me.OptSuiteCont.Name = "OptSuiteCont"
        Me.OptSuiteCont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptSuiteCont.Size = New System.Drawing.Size(74, 17)
        Me.OptSuiteCont.TabIndex = 25
        Me.OptSuiteCont.TabStop = True
        Me.OptSuiteCont.Text = "cont"
        Me.OptSuiteCont.UseVisualStyleBackColor = False
        '
        'OptSuiteDem
        '
        Me.OptSuiteDem.BackColor = System.Drawing.SystemColors.Control
        Me.OptSuiteDem.Checked = True
        Me.OptSuiteDem.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptSuiteDem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptSuiteDem.Location = New System.Drawing.Point(16, 88)
        Me.OptSuiteDem.Name = "OptSuiteDem"
        Me.OptSuiteDem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptSuiteDem.Size = New System.Drawing.Size(81, 17)
        Me.OptSuiteDem.TabIndex = 24
        Me.OptSuiteDem.TabStop = True
        Me.OptSuiteDem.Text = "demarrer"
        Me.OptSuiteDem.UseVisualStyleBackColor = False
        '
        'Delai
        '
        Me.Delai.BackColor = System.Drawing.SystemColors.Window
        Me.Delai.Cursor = System.Windows.Forms.Cursors.Default
        Me.Delai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Delai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Delai.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "40", "50", "60"})
        Me.Delai.Location = New System.Drawing.Point(19, 51)
        Me.Delai.Name = "Delai"
        Me.Delai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Delai.Size = New System.Drawing.Size(41, 21)
        Me.Delai.TabIndex = 22
        '
        'ChkAuto
        '
        Me.ChkAuto.AutoSize = True
        Me.ChkAuto.BackColor = System.Drawing.SystemColors.Control
        Me.ChkAuto.Checked = True
        Me.ChkAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkAuto.Location = New System.Drawing.Point(16, 24)
        Me.ChkAuto.Name = "ChkAuto"
        Me.ChkAuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkAuto.Size = New System.Drawing.Size(47, 17)
        Me.ChkAuto.TabIndex = 21
        Me.ChkAuto.Text = "auto"
        Me.ChkAuto.UseVisualStyleBackColor = False
        '
        'ChkManu
        '
        Me.ChkManu.AutoSize = True
        Me.ChkManu.BackColor = System.Drawing.SystemColors.Control
        Me.ChkManu.Checked = True
        Me.ChkManu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkManu.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkManu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkManu.Location = New System.Drawing.Point(104, 24)
        Me.ChkManu.Name = "ChkManu"
        Me.ChkManu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkManu.Size = New System.Drawing.Size(52, 17)
        Me.ChkManu.TabIndex = 20
        Me.ChkManu.Text = "manu"
        Me.ChkManu.UseVisualStyleBackColor = False
        '
        'LblDelai
        '
        Me.LblDelai.BackColor = System.Drawing.SystemColors.Control
        Me.LblDelai.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDelai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelai.Location = New System.Drawing.Point(66, 56)
        Me.LblDelai.Name = "LblDelai"
        Me.LblDelai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDelai.Size = New System.Drawing.Size(98, 17)
        Me.LblDelai.TabIndex = 23
        Me.LblDelai.Text = "Délai en secondes entre deux vues"
        '
        'BtnQuitter
        '
        Me.BtnQuitter.BackColor = System.Drawing.SystemColors.Control
        Me.BtnQuitter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnQuitter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnQuitter.Image = CType(resources.GetObject("BtnQuitter.Image"), System.Drawing.Image)
        Me.BtnQuitter.Location = New System.Drawing.Point(677, 17)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnQuitter.Size = New System.Drawing.Size(90, 30)
        Me.BtnQuitter.TabIndex = 4
        Me.BtnQuitter.UseVisualStyleBackColor = False
        '
        'CadreOptionsDiverses
        '
        Me.CadreOptionsDiverses.BackColor = System.Drawing.SystemColors.Control
        Me.CadreOptionsDiverses.Controls.Add(Me.ChkBoucle)
        Me.CadreOptionsDiverses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreOptionsDiverses.Location = New System.Drawing.Point(201, 428)
        Me.CadreOptionsDiverses.Name = "CadreOptionsDiverses"
        Me.CadreOptionsDiverses.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreOptionsDiverses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreOptionsDiverses.Size = New System.Drawing.Size(185, 129)
        Me.CadreOptionsDiverses.TabIndex = 43
        Me.CadreOptionsDiverses.TabStop = False
        Me.CadreOptionsDiverses.Text = "diverses"
        '
        'ChkBoucle
        '
        Me.ChkBoucle.AutoSize = True
        Me.ChkBoucle.BackColor = System.Drawing.SystemColors.Control
        Me.ChkBoucle.Checked = True
        Me.ChkBoucle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoucle.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkBoucle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkBoucle.Location = New System.Drawing.Point(38, 55)
        Me.ChkBoucle.Name = "ChkBoucle"
        Me.ChkBoucle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkBoucle.Size = New System.Drawing.Size(58, 17)
        Me.ChkBoucle.TabIndex = 45
        Me.ChkBoucle.Text = "boucle"
        Me.ChkBoucle.UseVisualStyleBackColor = False
        '
        'CadreTextes
        '
        Me.CadreTextes.BackColor = System.Drawing.SystemColors.Control
        Me.CadreTextes.Controls.Add(Me.ChkTextes)
        Me.CadreTextes.Controls.Add(Me.BtnFondT)
        Me.CadreTextes.Controls.Add(Me.BtnCouleurT)
        Me.CadreTextes.Controls.Add(Me.BtnPoliceT)
        Me.CadreTextes.Controls.Add(Me.ExempleT)
        Me.CadreTextes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreTextes.Location = New System.Drawing.Point(201, 293)
        Me.CadreTextes.Name = "CadreTextes"
        Me.CadreTextes.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreTextes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreTextes.Size = New System.Drawing.Size(185, 129)
        Me.CadreTextes.TabIndex = 37
        Me.CadreTextes.TabStop = False
        Me.CadreTextes.Text = "textes"
        '
        'ChkTextes
        '
        Me.ChkTextes.BackColor = System.Drawing.SystemColors.Control
        Me.ChkTextes.Checked = True
        Me.ChkTextes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTextes.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkTextes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTextes.Location = New System.Drawing.Point(16, 24)
        Me.ChkTextes.Name = "ChkTextes"
        Me.ChkTextes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkTextes.Size = New System.Drawing.Size(161, 17)
        Me.ChkTextes.TabIndex = 38
        Me.ChkTextes.Text = "fen textes"
        Me.ChkTextes.UseVisualStyleBackColor = False
        '
        'BtnFondT
        '
        Me.BtnFondT.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFondT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFondT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFondT.Location = New System.Drawing.Point(126, 48)
        Me.BtnFondT.Name = "BtnFondT"
        Me.BtnFondT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFondT.Size = New System.Drawing.Size(45, 30)
        Me.BtnFondT.TabIndex = 41
        Me.BtnFondT.Text = "fond"
        Me.BtnFondT.UseVisualStyleBackColor = False
        '
        'BtnCouleurT
        '
        Me.BtnCouleurT.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurT.Location = New System.Drawing.Point(70, 48)
        Me.BtnCouleurT.Name = "BtnCouleurT"
        Me.BtnCouleurT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCouleurT.Size = New System.Drawing.Size(45, 30)
        Me.BtnCouleurT.TabIndex = 40
        Me.BtnCouleurT.Text = "coul."
        Me.BtnCouleurT.UseVisualStyleBackColor = False
        '
        'BtnPoliceT
        '
        Me.BtnPoliceT.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPoliceT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPoliceT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPoliceT.Location = New System.Drawing.Point(14, 48)
        Me.BtnPoliceT.Name = "BtnPoliceT"
        Me.BtnPoliceT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPoliceT.Size = New System.Drawing.Size(45, 30)
        Me.BtnPoliceT.TabIndex = 39
        Me.BtnPoliceT.Text = "police"
        Me.BtnPoliceT.UseVisualStyleBackColor = False
        '
        'ExempleT
        '
        Me.ExempleT.BackColor = System.Drawing.SystemColors.Control
        Me.ExempleT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExempleT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExempleT.Location = New System.Drawing.Point(8, 88)
        Me.ExempleT.Name = "ExempleT"
        Me.ExempleT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExempleT.Size = New System.Drawing.Size(169, 33)
        Me.ExempleT.TabIndex = 42
        Me.ExempleT.Text = "Exemple"
        Me.ExempleT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnVersion
        '
        Me.BtnVersion.BackColor = System.Drawing.SystemColors.Control
        Me.BtnVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnVersion.Image = CType(resources.GetObject("BtnVersion.Image"), System.Drawing.Image)
        Me.BtnVersion.Location = New System.Drawing.Point(9, 18)
        Me.BtnVersion.Name = "BtnVersion"
        Me.BtnVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnVersion.Size = New System.Drawing.Size(90, 30)
        Me.BtnVersion.TabIndex = 3
        Me.BtnVersion.UseVisualStyleBackColor = False
        '
        'BtnDemarrer
        '
        Me.BtnDemarrer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDemarrer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDemarrer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDemarrer.Location = New System.Drawing.Point(343, 17)
        Me.BtnDemarrer.Name = "BtnDemarrer"
        Me.BtnDemarrer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDemarrer.Size = New System.Drawing.Size(90, 30)
        Me.BtnDemarrer.TabIndex = 0
        Me.BtnDemarrer.Text = "demarrer"
        Me.BtnDemarrer.UseVisualStyleBackColor = False
        '
        'IconeApp
        '
        Me.IconeApp.Image = CType(resources.GetObject("IconeApp.Image"), System.Drawing.Image)
        Me.IconeApp.Location = New System.Drawing.Point(205, 17)
        Me.IconeApp.Name = "IconeApp"
        Me.IconeApp.Size = New System.Drawing.Size(32, 32)
        Me.IconeApp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconeApp.TabIndex = 44
        Me.IconeApp.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(539, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'CadreTitre
        '
        Me.CadreTitre.BackColor = System.Drawing.SystemColors.Control
        Me.CadreTitre.Controls.Add(Me.BtnFondH)
        Me.CadreTitre.Controls.Add(Me.BtnCouleurH)
        Me.CadreTitre.Controls.Add(Me.BtnPoliceH)
        Me.CadreTitre.Controls.Add(Me.ExempleH)
        Me.CadreTitre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CadreTitre.Location = New System.Drawing.Point(9, 428)
        Me.CadreTitre.Name = "CadreTitre"
        Me.CadreTitre.Padding = New System.Windows.Forms.Padding(0)
        Me.CadreTitre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CadreTitre.Size = New System.Drawing.Size(185, 129)
        Me.CadreTitre.TabIndex = 46
        Me.CadreTitre.TabStop = False
        Me.CadreTitre.Text = "titre"
        '
        'BtnFondH
        '
        Me.BtnFondH.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFondH.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFondH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFondH.Location = New System.Drawing.Point(126, 48)
        Me.BtnFondH.Name = "BtnFondH"
        Me.BtnFondH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFondH.Size = New System.Drawing.Size(45, 30)
        Me.BtnFondH.TabIndex = 41
        Me.BtnFondH.Text = "fond"
        Me.BtnFondH.UseVisualStyleBackColor = False
        '
        'BtnCouleurH
        '
        Me.BtnCouleurH.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCouleurH.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCouleurH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCouleurH.Location = New System.Drawing.Point(70, 48)
        Me.BtnCouleurH.Name = "BtnCouleurH"
        Me.BtnCouleurH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCouleurH.Size = New System.Drawing.Size(45, 30)
        Me.BtnCouleurH.TabIndex = 40
        Me.BtnCouleurH.Text = "coul."
        Me.BtnCouleurH.UseVisualStyleBackColor = False
        '
        'BtnPoliceH
        '
        Me.BtnPoliceH.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPoliceH.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPoliceH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPoliceH.Location = New System.Drawing.Point(14, 48)
        Me.BtnPoliceH.Name = "BtnPoliceH"
        Me.BtnPoliceH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPoliceH.Size = New System.Drawing.Size(45, 30)
        Me.BtnPoliceH.TabIndex = 39
        Me.BtnPoliceH.Text = "police"
        Me.BtnPoliceH.UseVisualStyleBackColor = False
        '
        'ExempleH
        '
        Me.ExempleH.BackColor = System.Drawing.SystemColors.Control
        Me.ExempleH.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExempleH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExempleH.Location = New System.Drawing.Point(8, 88)
        Me.ExempleH.Name = "ExempleH"
        Me.ExempleH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExempleH.Size = New System.Drawing.Size(169, 33)
        Me.ExempleH.TabIndex = 42
        Me.ExempleH.Text = "Exemple"
        Me.ExempleH.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FenPrincipal
        '
        Me.AcceptButton = Me.BtnDemarrer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(778, 567)
        Me.Controls.Add(Me.CadreTitre)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.IconeApp)
        Me.Controls.Add(Me.CadreAffRegle)
        Me.Controls.Add(Me.CadreChoixUnites)
        Me.Controls.Add(Me.CadreUnites)
        Me.Controls.Add(Me.CadreModeDef)
        Me.Controls.Add(Me.CadreOptionDef)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.CadreOptionsDiverses)
        Me.Controls.Add(Me.CadreTextes)
        Me.Controls.Add(Me.BtnVersion)
        Me.Controls.Add(Me.BtnDemarrer)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(51, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenPrincipal"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.CadreAffRegle.ResumeLayout(False)
        Me.CadreChoixUnites.ResumeLayout(False)
        Me.CadreUnites.ResumeLayout(False)
        Me.CadreModeDef.ResumeLayout(False)
        Me.CadreOptionDef.ResumeLayout(False)
        Me.CadreOptionDef.PerformLayout()
        Me.CadreOptionsDiverses.ResumeLayout(False)
        Me.CadreOptionsDiverses.PerformLayout()
        Me.CadreTextes.ResumeLayout(False)
        CType(Me.IconeApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CadreTitre.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChoixCouleur As System.Windows.Forms.ColorDialog
    Friend WithEvents ChoixPolice As System.Windows.Forms.FontDialog
    Friend WithEvents IconeApp As System.Windows.Forms.PictureBox
    Public WithEvents OptMode3 As System.Windows.Forms.RadioButton
    Public WithEvents OptMode4 As System.Windows.Forms.RadioButton
    Public WithEvents OptMode2 As System.Windows.Forms.RadioButton
    Public WithEvents OptMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents CadreTitre As System.Windows.Forms.GroupBox
    Public WithEvents BtnFondH As System.Windows.Forms.Button
    Public WithEvents BtnCouleurH As System.Windows.Forms.Button
    Public WithEvents BtnPoliceH As System.Windows.Forms.Button
    Public WithEvents ExempleH As System.Windows.Forms.Label
    Public WithEvents OptMode6 As System.Windows.Forms.RadioButton
    Public WithEvents OptMode5 As System.Windows.Forms.RadioButton
#End Region
End Class
