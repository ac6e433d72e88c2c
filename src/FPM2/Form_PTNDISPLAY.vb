' A dialog that displays a pattern image, can overlay the template's feature edges, and in mask
' mode lets the user paint mask or essential bits. Callers pass in the pattern with Set_pattern
' and optionally a template with Set_template, then choose Mode_Pattern or Mode_Mask before
' showing the form. Load displays a clone of the pattern, so all edits go to that copy, and only
' OK copies it back into the caller's object. Closing clears the edge figures and detaches the
' overlay, so the next Load can attach it again.
Option Strict Off

Imports System.Windows.Forms
Imports System.Drawing
Imports FVIL.GDI
Imports FVIL.Data
Imports FVIL.Edge
Imports FVIL.FPM2

Namespace FPM2
Public Class Form_PTNDISPLAY

    ''' <summary>
    ''' Holds the edge figures. The checkbox handler fills it, and FormClosed empties it.
    ''' </summary>
    Dim overlayEdge As New CFviOverlay
    ''' <summary>
    ''' The caller's pattern object. It is changed only when OK is clicked.
    ''' </summary>
    Dim m_pattern_org As CFviPattern
    ''' <summary>
    ''' The working copy that the view displays and that mask edits change.
    ''' </summary>
    Dim m_pattern_temp As CFviPattern
    Dim template As New CFviFPM2Template

    Private Sub Form_PTNDISPLAY_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        comboBoxPatternMag.Items.Clear()
        comboBoxPatternMag.Items.Add("1")
        comboBoxPatternMag.Items.Add("2")
        comboBoxPatternMag.Items.Add("4")
        ' Setting SelectedIndex fires the change handler, which applies magnification 1. The order
        ' of the items must match the cases in that handler.
        comboBoxPatternMag.SelectedIndex = 0

        comboBoxCursorSize.Items.Clear()
        comboBoxCursorSize.Items.Add("1")
        comboBoxCursorSize.Items.Add("3")
        comboBoxCursorSize.Items.Add("5")
        comboBoxCursorSize.Items.Add("7")
        comboBoxCursorSize.Items.Add("11")
        comboBoxCursorSize.SelectedIndex = 0

        ' Set_pattern must have been called before the form loads, because this line clones
        ' m_pattern_org. With the clone, Cancel leaves the original pattern untouched.
        m_pattern_temp = m_pattern_org.Clone

        CFviImageView1.Image = m_pattern_temp
        CFviImageView1.Display.Overlays.Add(overlayEdge)

        CFviImageView1.Refresh()

    End Sub
    ''' <summary>
    ''' Stores a reference to the caller's pattern, not a copy. OK later writes the edits back into
    ''' this same object.
    ''' </summary>
    Public Sub Set_pattern(param As CFviPattern)

        m_pattern_org = param

    End Sub
    Public Sub Set_template(param As CFviFPM2Template)

        template = param

    End Sub

    ''' <summary>
    ''' View-only mode: hides OK and the mask tools, and relabels the cancel button.
    ''' </summary>
    Public Sub Mode_Pattern()

        button_OK.Visible = False
        button_Cancel.Text = "戻る"
        groupBoxPenForm.Visible = False
        groupBoxKindMask.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the mask and essential layers and activates the modify overlay. The pen/eraser,
    ''' cursor-size and mask-kind handlers configure that overlay.
    ''' </summary>
    Public Sub Mode_Mask()

        button_OK.Visible = True
        button_Cancel.Text = "Cancel"
        groupBoxPenForm.Visible = True
        groupBoxKindMask.Visible = True

        CFviImageView1.Display.MaskEnable = True
        CFviImageView1.Display.EssentialMaskEnable = True
        CFviImageView1.Display.OverlayPatternModify.Active = True

    End Sub

    Private Sub checkBoxPtnEdgeDisplay_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxPtnEdgeDisplay.CheckedChanged

        If (checkBoxPtnEdgeDisplay.Checked) Then

            ' Each feature edge becomes a short 3x1 green line at the edge's position, rotated to
            ' the edge's angle. Unchecking clears the figures, so rechecking does not add
            ' duplicates.
            Dim edges As List(Of CFviEdgeData) = template.GetFeatureEdges
            For i As Integer = 0 To edges.Count - 1
                Dim cEdge As CFviEdgeData = edges(i)

                Dim figure As New CFviGdiPoint(cEdge.Position)

                figure.Size = New Size(3, 1)
                figure.Style = FigureStyle.Line
                figure.Angle = cEdge.Angle
                figure.Pen.Color = Color.FromArgb(0, 255, 0)

                overlayEdge.Figures.Add(figure)

            Next
        Else
            overlayEdge.Figures.Clear()
        End If

        CFviImageView1.Refresh()

    End Sub

    Private Sub comboBoxPatternMag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboBoxPatternMag.SelectedIndexChanged

        ' Index 0, 1 and 2 map to the items "1", "2" and "4" added in Load. For example, index 2
        ' gives a 4.0 zoom.
        Select Case comboBoxPatternMag.SelectedIndex
            Case 0
                CFviImageView1.Display.Magnification = 1.0

            Case 1
                CFviImageView1.Display.Magnification = 2.0

            Case 2
                CFviImageView1.Display.Magnification = 4.0

            Case Else
                CFviImageView1.Display.Magnification = 1.0

        End Select

        CFviImageView1.Refresh()

    End Sub

    Private Sub radioButtonModePen_CheckedChanged(sender As Object, e As EventArgs) Handles radioButtonModePen.CheckedChanged

        CFviImageView1.Display.OverlayPatternModify.MaskCursorMode = MaskCursorMode.Pen

    End Sub

    Private Sub radioButtonModeEraser_CheckedChanged(sender As Object, e As EventArgs) Handles radioButtonModeEraser.CheckedChanged

        CFviImageView1.Display.OverlayPatternModify.MaskCursorMode = MaskCursorMode.Eraser

    End Sub

    Private Sub comboBoxCursorSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboBoxCursorSize.SelectedIndexChanged

        ' The index selects a square cursor whose side matches the item text. For example, index 3
        ' gives a 7x7 cursor.
        Select Case comboBoxCursorSize.SelectedIndex
            Case 0
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(1, 1)

            Case 1
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(3, 3)

            Case 2
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(5, 5)

            Case 3
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(7, 7)

            Case 4
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(11, 11)

            Case Else
                CFviImageView1.Display.OverlayPatternModify.MaskCursorSize = New Size(1, 1)

        End Select

    End Sub

    Private Sub radioButtonModeMask_CheckedChanged(sender As Object, e As EventArgs) Handles radioButtonModeMask.CheckedChanged

        CFviImageView1.Display.OverlayPatternModify.MaskBit = FVIL.Data.Pattern.MaskBit.Mask

    End Sub

    Private Sub radioButtonModeEssential_CheckedChanged(sender As Object, e As EventArgs) Handles radioButtonModeEssential.CheckedChanged

        CFviImageView1.Display.OverlayPatternModify.MaskBit = FVIL.Data.Pattern.MaskBit.Essential

    End Sub

    Private Sub button_OK_Click(sender As Object, e As EventArgs) Handles button_OK.Click

        ' CopyFrom writes into the existing object, so anyone holding the reference passed to
        ' Set_pattern sees the edited mask.
        m_pattern_org.CopyFrom(m_pattern_temp)

        Me.Close()
    End Sub

    Private Sub button_Cancel_Click(sender As Object, e As EventArgs) Handles button_Cancel.Click

        Me.Close()
    End Sub

    Private Sub Form_PTNDISPLAY_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' If the box was checked, this fires its handler, which clears the figures. The box
        ' therefore starts unchecked, matching the empty overlay, when the form is shown again.
        checkBoxPtnEdgeDisplay.Checked = False

        overlayEdge.Figures.Clear()
        ' Load adds the overlay again when the form is shown again.
        CFviImageView1.Display.Overlays.Remove(overlayEdge)

        CFviImageView1.Refresh()

    End Sub
End Class
End Namespace
