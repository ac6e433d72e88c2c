using System;
using System.Drawing;
using FPM2_Search_Sample;
using FVIL.Data;
using FVIL.Data.Pattern;
using FVIL.FPM2;

/// <summary>
/// Plays the calling program of the dialogs: reads the image file named by the first argument,
/// shows each dialog in turn and prints what it hands back.
/// </summary>
static class Program
{
    [STAThread]
    static void Main(string[] args)
    {
        CFviImage image = ReadImage(args[0]);

        Form_BROWSEINI browse = new Form_BROWSEINI();
        Console.WriteLine("Form_BROWSEINI: {0}, strIniFilePath={1}, UseFileFlg={2}", browse.ShowDialog(), browse.strIniFilePath, browse.UseFileFlg);

        CFviPattern pattern = new CFviPattern();
        Form_ProcDISPLAY regist = new Form_ProcDISPLAY();
        regist.Set_image(image);
        regist.Set_pattern(pattern);
        regist.Set_OverlayPattern();
        regist.ShowDialog();
        Console.WriteLine("pattern: {0}x{1}, origin ({2}, {3})", pattern.Width, pattern.Height, pattern.Origin.X, pattern.Origin.Y);

        Form_PTNDISPLAY mask = new Form_PTNDISPLAY();
        mask.Set_pattern(pattern);
        mask.Mode_Mask();
        mask.ShowDialog();
        Console.WriteLine("mask: {0} Mask pixels, {1} Essential pixels", Count(pattern, MaskBit.Mask), Count(pattern, MaskBit.Essential));

        CFviFPM2Template template = new CFviFPM2Template(pattern);
        Form_PTNDISPLAY view = new Form_PTNDISPLAY();
        view.Set_pattern(pattern);
        view.Set_template(template);
        view.Mode_Pattern();
        view.ShowDialog();
        Console.WriteLine("template: {0} feature edges", template.GetFeatureEdges().Count);

        Form_ProcDISPLAY proc = new Form_ProcDISPLAY();
        proc.Set_image(image);
        proc.Set_OverlayProc();
        proc.ShowDialog();
        CFviRectangle w = image.Window;
        Console.WriteLine("window: ({0}, {1}) - ({2}, {3})", w.Left, w.Top, w.Right, w.Bottom);
    }

    static CFviImage ReadImage(string path)
    {
        using (Bitmap bitmap = new Bitmap(path))
        {
            CFviImage image = new CFviImage(bitmap.Width, bitmap.Height);
            for (int y = 0; y < image.Height; y++)
            {
                for (int x = 0; x < image.Width; x++)
                {
                    Color c = bitmap.GetPixel(x, y);
                    image[x, y] = (byte)((c.R + c.G + c.B) / 3);
                }
            }
            return image;
        }
    }

    static int Count(CFviPattern pattern, MaskBit bit)
    {
        int n = 0;
        for (int y = 0; y < pattern.Height; y++)
            for (int x = 0; x < pattern.Width; x++)
                if ((pattern.GetMask(x, y) & bit) != 0)
                    n++;
        return n;
    }
}
