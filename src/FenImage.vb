' Steps a window through numbered views, driven by timer ticks, the slider, keys and mouse clicks.
' Each tick, and each slider move when ModeTouche is set, calls AfficheImg and then VueSuivante.
' On load the form builds a pair of borderless rich text boxes for each item of
' FenPrincipal.LstUnitOui, styled like ExempleU. It also sets the slider range and restores the
' timer interval. Every paint measures those texts into HautUnit, LargPuis and LargUnit.
' CurseurMasque pairs each cursor hide with at most one show.
Partial Friend Class FenImage
#Region "Propriétés"
    Public Unites As RichTextBox()
    Public Puiss As RichTextBox()
    Private CurseurMasque As Boolean
#End Region

#Region "Evènements"
    Public Sub CalcUnit(
    ByVal sender As Object,
    ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles MyBase.Paint

        Dim TailleExpression As SizeF
        Dim Z As Integer
        ' Reset before taking maxima, otherwise sizes from earlier paints would carry over.
        HautUnit = 0
        LargPuis = 0
        LargUnit = 0

        Try
            ' The leading non-breaking space widens each measured unit by one space.
            For Z = 0 To FenPrincipal.LstUnitOui.Items.Count - 1
                TailleExpression = e.Graphics.MeasureString(
                ChrW(160) & FenPrincipal.LstUnitOui.Items(Z).ToString,
                FenPrincipal.ExempleU.Font)
                If TailleExpression.Width > LargUnit Then
                    LargUnit = TailleExpression.Width
                End If
            Next
            ' Any exception in either loop, for example while Puiss is still Nothing, falls
            ' through to the fixed sizes in Catch.
            For Z = 0 To Puiss.Length - 1
                TailleExpression = e.Graphics.MeasureString(
                Puiss(Z).Text,
                FenPrincipal.ExempleU.Font)
                If TailleExpression.Width > LargPuis Then LargPuis = TailleExpression.Width
                If TailleExpression.Height > HautUnit Then HautUnit = TailleExpression.Height
            Next
        Catch
            HautUnit = 40
            LargPuis = 200
            LargUnit = 200
        End Try

        ' Applied after the fallback too, so a 12-point font gives 40 + 12 = 52.
        HautUnit += CInt(FenPrincipal.ExempleU.Font.SizeInPoints)
    End Sub

    Private Sub FenImage_FormClosed(
    ByVal eventSender As System.Object,
    ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed

        ' Stored under "DelaiActuel", which Load reads back into the timer.
        EcritInit("DelaiActuel", Temporisation.Interval.ToString)
    End Sub

    Private Sub FenImage_Load(
    ByVal sender As Object,
    ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Dim Z As Integer
        ' The slider range comes from TxtImg(0, 0) to TxtImg(0, NbrImg), and the end labels
        ' below show the same two values.
        Regle.Minimum = TxtImg(0, 0)
        Regle.Maximum = TxtImg(0, NbrImg)
        MarqueMax.Text = Regle.Maximum.ToString
        MarqueMin.Text = Regle.Minimum.ToString

        ' With no items, Count - 1 is -1 and both arrays are empty, so no boxes are made.
        ReDim Unites(FenPrincipal.LstUnitOui.Items.Count - 1)
        ReDim Puiss(FenPrincipal.LstUnitOui.Items.Count - 1)

        For Z = 0 To FenPrincipal.LstUnitOui.Items.Count - 1
            Unites(Z) = New RichTextBox
            Controls.Add(Unites(Z))
            ' Str puts a space before non-negative numbers, and Trim removes it, giving "Unite0".
            Unites(Z).Name = "Unite" & Trim(Str(Z))
            FormatControl(Unites(Z))
            Puiss(Z) = New RichTextBox
            Controls.Add(Puiss(Z))
            Puiss(Z).Name = "Puiss" & Trim(Str(Z))
            FormatControl(Puiss(Z))
        Next

        Temporisation.Interval = LitInit("DelaiActuel")
        BtnRetour.Text = TxtMsg("BtnRetour")
        ToolTip.SetToolTip(BtnRetour, TxtMsg("IB_BtnRetour"))
        ' When OptSuiteDem is checked, the sequence restarts at view 0.
        If FenPrincipal.OptSuiteDem.Checked Then NumVueSuite = 0
    End Sub

    Private Sub FormatControl(ByVal Control As RichTextBox)
        With Control
            .BorderStyle = System.Windows.Forms.BorderStyle.None
            .Multiline = False
            .ScrollBars = RichTextBoxScrollBars.None
            .BackColor = FenPrincipal.ExempleU.BackColor
            .ForeColor = FenPrincipal.ExempleU.ForeColor
            .Font = FenPrincipal.ExempleU.Font
            ' Brings each new box above the controls already on the form.
            .BringToFront()
        End With
    End Sub

    Private Sub Temporisation_Tick(
    ByVal eventSender As System.Object,
    ByVal eventArgs As System.EventArgs) _
        Handles Temporisation.Tick
        ' Shows the current view before advancing, so the next tick shows the following one.
        AfficheImg()
        VueSuivante()
    End Sub

    Private Sub Action_Mouse(
    ByVal eventSender As Object,
    ByVal eventArgs As System.Windows.Forms.MouseEventArgs) _
        Handles MyBase.MouseClick, TexteImg.MouseClick, Titre.MouseClick, ImgAff.MouseClick

        ActionSouris(eventArgs)
    End Sub

    Private Sub Regle_Change(
    ByVal eventSender As System.Object,
    ByVal eventArgs As System.EventArgs) _
        Handles Regle.ValueChanged

        ' Outside ModeTouche, moving the slider changes no view.
        If ModeTouche Then
            NumVueSuite = Regle.Value
            AfficheImg()
            VueSuivante()
        End If
    End Sub

    Private Sub FenImage_KeyDown(
    ByVal eventSender As System.Object,
    ByVal eventArgs As System.Windows.Forms.KeyEventArgs) _
        Handles MyBase.KeyDown

        ActionTouches(eventArgs.KeyCode)
    End Sub

    Private Sub BtnRetour_Click(
    ByVal sender As System.Object,
    ByVal e As System.EventArgs) _
        Handles BtnRetour.Click

        Fermeture()
    End Sub

    Private Sub ImgAff_MouseEnter(
    ByVal sender As Object,
    ByVal e As EventArgs) _
        Handles ImgAff.MouseEnter

        ' Hide and Show are counted, so each enter must be matched by a leave, or by the close of
        ' the window when it comes first, as with Escape.
        Cursor.Hide()
        CurseurMasque = True
    End Sub

    Private Sub ImgAff_MouseLeave(
    ByVal sender As Object,
    ByVal e As EventArgs) _
        Handles ImgAff.MouseLeave, MyBase.FormClosed

        ' Also runs on FormClosed, and the flag keeps it from calling Show without a matching
        ' Hide.
        If CurseurMasque Then Cursor.Show()
        CurseurMasque = False
    End Sub
#End Region

End Class
