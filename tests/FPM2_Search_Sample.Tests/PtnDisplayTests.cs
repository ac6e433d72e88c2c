using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using FPM2_Search_Sample;
using FVIL.Data;
using FVIL.Data.Pattern;
using FVIL.Forms;
using FVIL.FPM2;
using FVIL.GDI;
using Xunit;
using static Dialogs;

public class PtnDisplayTests
{
    /// <summary>10x6, dark above row 3: its feature edges are x 1 to 8 on rows 2 and 3, at 90 degrees.</summary>
    static CFviPattern StepPattern()
    {
        CFviPattern pattern = new CFviPattern();
        pattern.MakePattern(Image(10, 6, (x, y) => y < 3 ? 0 : 200), new CFviRectangle(0, 0, 9, 5), new CFviPoint(0, 0));
        return pattern;
    }

    static Form_PTNDISPLAY ViewDialog(CFviPattern pattern)
    {
        Form_PTNDISPLAY form = new Form_PTNDISPLAY();
        form.Set_pattern(pattern);
        form.Set_template(new CFviFPM2Template(pattern));
        form.Mode_Pattern();
        return form;
    }

    static CFviGdiPoint[] Figures(CFviImageView view)
    {
        return view.Display.Overlays.SelectMany(o => o.Figures).Cast<CFviGdiPoint>().ToArray();
    }

    [Fact]
    public void TickedEdgeDisplayDrawsAGreenLinePerFeatureEdge()
    {
        CFviPattern pattern = StepPattern();
        Form_PTNDISPLAY form = ViewDialog(pattern);
        CFviImageView view = Find<CFviImageView>(form, "cFviImageView1");
        CFviGdiPoint[] lines = null;
        double mag = 0;
        Show(form, () =>
        {
            Find<ComboBox>(form, "comboBoxPatternMag").SelectedIndex = 2;
            Find<CheckBox>(form, "checkBoxPtnEdgeDisplay").Checked = true;
            Drag(view, 4, 4, 20, 20);
            mag = view.Display.Magnification;
            lines = Figures(view);
            Find<Button>(form, "button_Cancel").PerformClick();
        });
        Assert.Equal(4, mag);
        Assert.Equal(Enumerable.Range(1, 8).SelectMany(x => new[] { new CFviPoint(x, 2), new CFviPoint(x, 3) }).OrderBy(p => p.X).ThenBy(p => p.Y),
                     lines.Select(l => l.ToCFviPoint()).OrderBy(p => p.X).ThenBy(p => p.Y));
        Assert.All(lines, l =>
        {
            Assert.Equal(90, l.Angle, 6);
            Assert.Equal(FigureStyle.Line, l.Style);
            Assert.Equal(new Size(3, 1), l.Size);
            Assert.Equal(Color.FromArgb(0, 255, 0), l.Pen.Color);
        });
        Assert.Equal((MaskBit)0, pattern.GetMask(1, 1));
    }

    [Fact]
    public void EdgeDisplayIsClearedOnUntickAndOnClose_AndDrawnOnceWhenShownAgain()
    {
        Form_PTNDISPLAY form = ViewDialog(StepPattern());
        CFviImageView view = Find<CFviImageView>(form, "cFviImageView1");
        int[] counts = new int[4];
        Show(form, () =>
        {
            CheckBox edges = Find<CheckBox>(form, "checkBoxPtnEdgeDisplay");
            edges.Checked = true;
            edges.Checked = false;
            counts[0] = Figures(view).Length;
            edges.Checked = true;
            counts[1] = Figures(view).Length;
            Find<Button>(form, "button_Cancel").PerformClick();
            counts[2] = Figures(view).Length;
        });
        Show(form, () =>
        {
            Find<CheckBox>(form, "checkBoxPtnEdgeDisplay").Checked = true;
            counts[3] = Figures(view).Length;
        });
        Assert.Equal(new[] { 0, 16, 0, 16 }, counts);
    }

    [Theory]
    [InlineData(true)]
    [InlineData(false)]
    public void PaintedMaskReachesCallersPatternOnlyOnOk(bool ok)
    {
        CFviPattern pattern = StepPattern();
        Form_PTNDISPLAY form = new Form_PTNDISPLAY();
        form.Set_pattern(pattern);
        form.Mode_Mask();
        Show(form, () =>
        {
            Find<ComboBox>(form, "comboBoxPatternMag").SelectedIndex = 1;
            Find<ComboBox>(form, "comboBoxCursorSize").SelectedIndex = 1;
            Drag(Find<Control>(form, "cFviImageView1"), 10, 6, 10, 6);
            Find<Button>(form, ok ? "button_OK" : "button_Cancel").PerformClick();
        });
        for (int y = 0; y < pattern.Height; y++)
            for (int x = 0; x < pattern.Width; x++)
                Assert.Equal(ok && x >= 4 && x <= 6 && y >= 2 && y <= 4 ? MaskBit.Mask : 0, pattern.GetMask(x, y));
    }

    [Fact]
    public void EraserClearsOnlyTheChosenBit()
    {
        CFviPattern pattern = StepPattern();
        Form_PTNDISPLAY form = new Form_PTNDISPLAY();
        form.Set_pattern(pattern);
        form.Mode_Mask();
        Show(form, () =>
        {
            Control view = Find<Control>(form, "cFviImageView1");
            Drag(view, 2, 2, 2, 2);
            Find<RadioButton>(form, "radioButtonModeEssential").PerformClick();
            Drag(view, 2, 2, 2, 2);
            Drag(view, 6, 2, 6, 2);
            Find<RadioButton>(form, "radioButtonModeEraser").PerformClick();
            Drag(view, 6, 2, 6, 2);
            Find<RadioButton>(form, "radioButtonModeMask").PerformClick();
            Drag(view, 2, 2, 2, 2);
            Find<Button>(form, "button_OK").PerformClick();
        });
        Assert.Equal(MaskBit.Essential, pattern.GetMask(2, 2));
        Assert.Equal((MaskBit)0, pattern.GetMask(6, 2));
    }
}
