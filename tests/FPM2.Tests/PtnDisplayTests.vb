Imports System.Drawing
Imports System.Windows.Forms
Imports FVIL.Data
Imports FVIL.Data.Pattern
Imports FVIL.Forms
Imports FVIL.FPM2
Imports FVIL.GDI
Imports Xunit

''' <summary>
''' Drives the pattern display dialog the way its caller does, acting on its controls from inside
''' the modal loop through Dialogs.Show. After the dialog closes, each test checks either the
''' overlay figures left on the image view or the mask bits in the caller's own pattern object.
''' Every test builds on StepPattern, whose 16 feature edges and 10x6 size fix the expected counts
''' and pixel ranges. The magnification and cursor-size combo indexes are chosen so that view clicks
''' land on known pattern pixels.
''' </summary>
Public Class PtnDisplayTests

    ''' <summary>
    ''' Builds a pattern-mode dialog in the same order as the example program's second showing:
    ''' pattern first, then a template made from that same pattern, then the mode.
    ''' </summary>
    Private Shared Function ViewDialog(pattern As CFviPattern) As FPM2.Form_PTNDISPLAY

        Dim form As New FPM2.Form_PTNDISPLAY
        form.Set_pattern(pattern)
        form.Set_template(New CFviFPM2Template(pattern))
        form.Mode_Pattern()
        Return form

    End Function

    <Fact>
    Public Sub TickedEdgeDisplayDrawsAGreenLinePerFeatureEdge()

        Dim pattern As CFviPattern = StepPattern()
        Dim form As FPM2.Form_PTNDISPLAY = ViewDialog(pattern)
        Dim view As CFviImageView = Find(Of CFviImageView)(form, "CFviImageView1")
        Dim lines As CFviGdiPoint() = Nothing
        Dim mag As Double = 0
        Show(form, Sub()
                       Find(Of ComboBox)(form, "comboBoxPatternMag").SelectedIndex = 2
                       Find(Of CheckBox)(form, "checkBoxPtnEdgeDisplay").Checked = True
                       Click(view, 8, 8)
                       mag = view.Display.Magnification
                       lines = Figures(view)
                       Find(Of Button)(form, "button_Cancel").PerformClick()
                   End Sub)

        ' Index 2 of the magnification list is expected to give 4x, which the click position and
        ' the mask check below rely on.
        Assert.Equal(4.0, mag)
        ' StepPattern's edges are x 1 to 8 on rows 2 and 3, so 16 points; both sides are sorted
        ' because the test does not fix overlay order.
        Dim expected = Enumerable.Range(1, 8).SelectMany(Function(x) {New CFviPoint(x, 2), New CFviPoint(x, 3)})
        Assert.Equal(expected.OrderBy(Function(p) p.X).ThenBy(Function(p) p.Y),
                     lines.Select(Function(l) l.ToCFviPoint()).OrderBy(Function(p) p.X).ThenBy(Function(p) p.Y))
        For Each line As CFviGdiPoint In lines
            Assert.Equal(90.0, line.Angle, 6)
            Assert.Equal(FigureStyle.Line, line.Style)
            Assert.Equal(New Size(3, 1), line.Size)
            Assert.Equal(Color.FromArgb(0, 255, 0), line.Pen.Color)
        Next
        ' At 4x, view point (8,8) falls on pixel (2,2); a click in pattern mode must leave its
        ' mask at 0.
        Assert.Equal(CType(0, MaskBit), pattern.GetMask(2, 2))

    End Sub

    <Fact>
    Public Sub EdgeDisplayIsClearedOnUntickAndOnClose_AndDrawnOnceWhenShownAgain()

        Dim form As FPM2.Form_PTNDISPLAY = ViewDialog(StepPattern())
        Dim view As CFviImageView = Find(Of CFviImageView)(form, "CFviImageView1")
        Dim counts(3) As Integer
        Show(form, Sub()
                       Dim edges As CheckBox = Find(Of CheckBox)(form, "checkBoxPtnEdgeDisplay")
                       edges.Checked = True
                       edges.Checked = False
                       counts(0) = Figures(view).Length
                       edges.Checked = True
                       counts(1) = Figures(view).Length
                       Find(Of Button)(form, "button_Cancel").PerformClick()
                       counts(2) = Figures(view).Length
                   End Sub)
        Show(form, Sub()
                       Find(Of CheckBox)(form, "checkBoxPtnEdgeDisplay").Checked = True
                       counts(3) = Figures(view).Length
                   End Sub)

        ' 16 is the 8 by 2 feature edges; the last count being 16 rather than 32 shows that
        ' closing cleared the overlay and the second showing drew it only once.
        Assert.Equal({0, 16, 0, 16}, counts)

    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub PaintedMaskReachesCallersPatternOnlyOnOk(ok As Boolean)

        Dim pattern As CFviPattern = StepPattern()
        Dim form As New FPM2.Form_PTNDISPLAY
        form.Set_pattern(pattern)
        form.Mode_Mask()
        Show(form, Sub()
                       Find(Of ComboBox)(form, "comboBoxPatternMag").SelectedIndex = 1
                       Find(Of ComboBox)(form, "comboBoxCursorSize").SelectedIndex = 1
                       ' Index 1 of both combos is expected to give 2x and a 3-pixel cursor, so
                       ' view point (10,6) maps to pixel (5,3) and paints the 3x3 block x 4 to 6,
                       ' y 2 to 4.
                       Click(Find(Of Control)(form, "CFviImageView1"), 10, 6)
                       Find(Of Button)(form, If(ok, "button_OK", "button_Cancel")).PerformClick()
                   End Sub)

        For y As Integer = 0 To pattern.Height - 1
            For x As Integer = 0 To pattern.Width - 1
                ' With Cancel, nothing painted may reach the pattern, so every pixel must stay 0.
                Dim painted As Boolean = ok AndAlso x >= 4 AndAlso x <= 6 AndAlso y >= 2 AndAlso y <= 4
                Assert.Equal(If(painted, MaskBit.Mask, CType(0, MaskBit)), pattern.GetMask(x, y))
            Next
        Next

    End Sub

    <Fact>
    Public Sub EraserClearsOnlyTheChosenBit()

        Dim pattern As CFviPattern = StepPattern()
        Dim form As New FPM2.Form_PTNDISPLAY
        form.Set_pattern(pattern)
        form.Mode_Mask()
        Show(form, Sub()
                       Dim view As Control = Find(Of Control)(form, "CFviImageView1")
                       Click(view, 2, 2)
                       Find(Of RadioButton)(form, "radioButtonModeEssential").PerformClick()
                       Click(view, 2, 2)
                       Click(view, 6, 2)
                       Find(Of RadioButton)(form, "radioButtonModeEraser").PerformClick()
                       Click(view, 6, 2)
                       Find(Of RadioButton)(form, "radioButtonModeMask").PerformClick()
                       Click(view, 2, 2)
                       Find(Of Button)(form, "button_OK").PerformClick()
                   End Sub)

        ' (2,2), which held Mask and Essential before the last Mask-mode click, must end with
        ' Essential alone, while (6,2), which held only Essential, must be cleared by the eraser.
        Assert.Equal(MaskBit.Essential, pattern.GetMask(2, 2))
        Assert.Equal(CType(0, MaskBit), pattern.GetMask(6, 2))

    End Sub

End Class
