using System.Windows.Forms;
using FPM2_Search_Sample;
using FVIL.Data;
using Xunit;
using static Dialogs;

public class ProcDisplayTests
{
    [Theory]
    [InlineData(true)]
    [InlineData(false)]
    public void SetMakesCallersPatternFromDraggedRectangleAndOrigin(bool moveMark)
    {
        CFviImage image = Image(64, 48, (x, y) => x + 4 * y);
        CFviPattern pattern = new CFviPattern();
        Form_ProcDISPLAY form = new Form_ProcDISPLAY();
        form.Set_image(image);
        form.Set_pattern(pattern);
        form.Set_OverlayPattern();
        Show(form, () =>
        {
            Control view = Find<Control>(form, "cFviImageView1");
            Drag(view, 30, 20, 12, 5);
            if (moveMark)
                Mouse(view, "MouseDown", MouseButtons.Right, 15, 9);
            Find<Button>(form, "buttonExec").PerformClick();
        });
        Assert.Equal(19, pattern.Width);
        Assert.Equal(16, pattern.Height);
        for (int y = 0; y < pattern.Height; y++)
            for (int x = 0; x < pattern.Width; x++)
                Assert.Equal(image[12 + x, 5 + y], pattern[x, y]);
        Assert.Equal(moveMark ? new CFviPoint(15, 9) : new CFviPoint(12, 5), pattern.Origin);
    }

    [Fact]
    public void SetWritesDraggedWindowIntoCallersImage()
    {
        CFviImage image = Image(64, 48, (x, y) => 0);
        Form_ProcDISPLAY form = new Form_ProcDISPLAY();
        form.Set_image(image);
        form.Set_OverlayProc();
        Show(form, () =>
        {
            Drag(Find<Control>(form, "cFviImageView1"), 5, 6, 40, 30);
            Find<Button>(form, "buttonExec").PerformClick();
        });
        Assert.Equal(new CFviRectangle(5, 6, 40, 30), image.Window);
    }
}
