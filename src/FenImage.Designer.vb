<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FenImage
    Inherits System.Windows.Forms.Form

#Region "Dispose"
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
#End Region

#Region "Fenêtre designer"
    Private components As System.ComponentModel.IContainer

    Public WithEvents ImgAff As PictureBox
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenImage))
        Me.ImgAff = New PictureBox
        Me.ToolTip = New ToolTip(Me.components)
        Me.BtnRetour = New Button
        Me.Temporisation = New Timer(Me.components)
        Me.Marque0 = New Label
        Me.Regle = New TrackBar
        Me.GBRegle = New GroupBox
        Me.MarqueMax = New Label
        Me.MarqueMin = New Label
        Me.TexteImg = New Label
        Me.Titre = New RichTextBox
        CType(Me.ImgAff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Regle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBRegle.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgAff
        '
        Me.ImgAff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgAff.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgAff.Location = New System.Drawing.Point(413, 121)
        Me.ImgAff.Margin = New System.Windows.Forms.Padding(0)
        Me.ImgAff.Name = "ImgAff"
        Me.ImgAff.Size = New System.Drawing.Size(419, 413)
        Me.ImgAff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgAff.TabIndex = 0
        Me.ImgAff.TabStop = False
        '
        'BtnRetour
        '
        Me.BtnRetour.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRetour.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRetour.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnRetour.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRetour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRetour.Location = New System.Drawing.Point(774, 14)
        Me.BtnRetour.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRetour.Name = "BtnRetour"
        Me.BtnRetour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRetour.Size = New System.Drawing.Size(30, 30)
        Me.BtnRetour.TabIndex = 8
        Me.BtnRetour.Text = "xxx"
        Me.BtnRetour.UseVisualStyleBackColor = False
        '
        'Temporisation
        '
        Me.Temporisation.Interval = 10000
        '
        'Marque0
        '
        Me.Marque0.AutoSize = True
        Me.Marque0.BackColor = System.Drawing.Color.Transparent
        Me.Marque0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Marque0.ForeColor = System.Drawing.Color.Black
        Me.Marque0.Location = New System.Drawing.Point(384, 40)
        Me.Marque0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Marque0.Name = "Marque0"
        Me.Marque0.Size = New System.Drawing.Size(16, 17)
        Me.Marque0.TabIndex = 10
        Me.Marque0.Text = "o"
        Me.Marque0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Regle
        '
        Me.Regle.LargeChange = 1
        Me.Regle.Location = New System.Drawing.Point(62, 0)
        Me.Regle.Margin = New System.Windows.Forms.Padding(0)
        Me.Regle.Maximum = 100
        Me.Regle.Name = "Regle"
        Me.Regle.Size = New System.Drawing.Size(667, 56)
        Me.Regle.TabIndex = 9
        Me.Regle.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'GBRegle
        '
        Me.GBRegle.BackColor = System.Drawing.SystemColors.Control
        Me.GBRegle.Controls.Add(Me.MarqueMax)
        Me.GBRegle.Controls.Add(Me.MarqueMin)
        Me.GBRegle.Controls.Add(Me.Marque0)
        Me.GBRegle.Controls.Add(Me.Regle)
        Me.GBRegle.Controls.Add(Me.BtnRetour)
        Me.GBRegle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GBRegle.Location = New System.Drawing.Point(12, 12)
        Me.GBRegle.Name = "GBRegle"
        Me.GBRegle.Size = New System.Drawing.Size(820, 69)
        Me.GBRegle.TabIndex = 11
        Me.GBRegle.TabStop = False
        '
        'MarqueMax
        '
        Me.MarqueMax.AutoSize = True
        Me.MarqueMax.BackColor = System.Drawing.Color.Transparent
        Me.MarqueMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarqueMax.ForeColor = System.Drawing.Color.Black
        Me.MarqueMax.Location = New System.Drawing.Point(704, 40)
        Me.MarqueMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MarqueMax.Name = "MarqueMax"
        Me.MarqueMax.Size = New System.Drawing.Size(16, 17)
        Me.MarqueMax.TabIndex = 12
        Me.MarqueMax.Text = "o"
        Me.MarqueMax.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MarqueMin
        '
        Me.MarqueMin.AutoSize = True
        Me.MarqueMin.BackColor = System.Drawing.Color.Transparent
        Me.MarqueMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarqueMin.ForeColor = System.Drawing.Color.Black
        Me.MarqueMin.Location = New System.Drawing.Point(72, 40)
        Me.MarqueMin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MarqueMin.Name = "MarqueMin"
        Me.MarqueMin.Size = New System.Drawing.Size(16, 17)
        Me.MarqueMin.TabIndex = 11
        Me.MarqueMin.Text = "o"
        Me.MarqueMin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TexteImg
        '
        Me.TexteImg.BackColor = System.Drawing.SystemColors.Control
        Me.TexteImg.Cursor = System.Windows.Forms.Cursors.Default
        Me.TexteImg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TexteImg.Location = New System.Drawing.Point(12, 492)
        Me.TexteImg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TexteImg.Name = "TexteImg"
        Me.TexteImg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TexteImg.Size = New System.Drawing.Size(371, 111)
        Me.TexteImg.TabIndex = 12
        Me.TexteImg.Text = "ttt"
        Me.TexteImg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Titre
        '
        Me.Titre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Titre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titre.Location = New System.Drawing.Point(12, 87)
        Me.Titre.Name = "Titre"
        Me.Titre.ReadOnly = True
        Me.Titre.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Titre.Size = New System.Drawing.Size(371, 94)
        Me.Titre.TabIndex = 13
        Me.Titre.Text = "test"
        Me.Titre.WordWrap = False
        '
        'FenImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.CancelButton = Me.BtnRetour
        Me.ClientSize = New System.Drawing.Size(852, 612)
        Me.ControlBox = False
        Me.Controls.Add(Me.Titre)
        Me.Controls.Add(Me.TexteImg)
        Me.Controls.Add(Me.ImgAff)
        Me.Controls.Add(Me.GBRegle)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FenImage"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgAff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Regle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBRegle.ResumeLayout(False)
        Me.GBRegle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents ToolTip As ToolTip
    Public WithEvents BtnRetour As Button
    Public WithEvents Temporisation As Timer
#End Region

#Region "Controles fenêtre"
    Friend WithEvents Marque0 As Label
    Friend WithEvents Regle As TrackBar
    Friend WithEvents GBRegle As GroupBox
    Public WithEvents TexteImg As Label
    Friend WithEvents Titre As RichTextBox
    Friend WithEvents MarqueMax As Label
    Friend WithEvents MarqueMin As Label
#End Region

End Class
