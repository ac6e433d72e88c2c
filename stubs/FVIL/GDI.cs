// Stand-in for the FVIL imaging library, which no package registry serves: display settings and
// overlay figures. Settings that no dialog shows are only kept. The classes are serializable so
// that a form's resources can hold a display.
using System;
using System.Collections.Generic;
using System.Drawing;
using FVIL.Data;
using FVIL.Data.Pattern;

namespace FVIL.GDI
{
    public enum BackBufferMode { None, Disable }
    public enum BkMode { Transparent, Opaque, Brush }
    public enum BrushStyle { Solid, Hollow }
    public enum HatchStyle { Horizontal }
    public enum PenStyle { Solid }
    public enum FigureStyle { Cross, Line }
    public enum ScalingMode { Normal, Fit2Image, Center, TopLeft }
    public enum MaskCursorMode { Pen, Eraser, CURSOR2 }

    /// <summary>Settings that every GDI object of the library carries</summary>
    [Serializable]
    public class CFviGdiObject
    {
        public int AllocateOption { get; set; }
        public bool DenyDisposeBody { get; set; }
        public int ErrorCode { get; set; }
    }

    [Serializable]
    public class CFviGdiPen : CFviGdiObject
    {
        public Color Color { get; set; }
        public PenStyle Style { get; set; }
        public uint Width { get; set; }

        internal Pen ToPen()
        {
            return new Pen(Color, Math.Max(1, Width));
        }
    }

    [Serializable]
    public class CFviGdiBrush : CFviGdiObject
    {
        public Color Color { get; set; }
        public HatchStyle Hatch { get; set; }
        public BrushStyle Style { get; set; }
    }

    /// <summary>A figure drawn over the image, in image coordinates</summary>
    [Serializable]
    public abstract class CFviGdiFigure : CFviGdiObject
    {
        public Color BkColor { get; set; }
        public BkMode BkMode { get; set; }
        public CFviGdiBrush Brush { get; set; } = new CFviGdiBrush();
        public bool Enable { get; set; }
        public CFviGdiPen Pen { get; set; } = new CFviGdiPen();
        public bool Select { get; set; }

        /// <summary>Draws the figure on a view that shows each image pixel as mag x mag screen pixels</summary>
        internal abstract void Draw(Graphics g, float mag);
    }

    /// <summary>A mark at a pixel: a cross, or a line of Size.Width turned by Angle degrees</summary>
    [Serializable]
    public class CFviGdiPoint : CFviGdiFigure
    {
        public CFviGdiPoint() { }
        public CFviGdiPoint(CFviPoint point) { X = point.X; Y = point.Y; }

        public double X { get; set; }
        public double Y { get; set; }
        public double Angle { get; set; }
        public Size Size { get; set; }
        public FigureStyle Style { get; set; }

        public CFviPoint ToCFviPoint()
        {
            return new CFviPoint(X, Y);
        }

        internal override void Draw(Graphics g, float mag)
        {
            float w = Size.Width * mag / 2, h = Size.Height * mag / 2;
            var state = g.Save();
            g.TranslateTransform((float)(X + 0.5) * mag, (float)(Y + 0.5) * mag);
            g.RotateTransform((float)Angle);
            using (Pen pen = Pen.ToPen())
            {
                g.DrawLine(pen, -w, 0, w, 0);
                if (Style == FigureStyle.Cross)
                    g.DrawLine(pen, 0, -h, 0, h);
            }
            g.Restore(state);
        }
    }

    /// <summary>A rectangle whose Right and Bottom pixels are inside it</summary>
    [Serializable]
    public class CFviGdiRectangle : CFviGdiFigure
    {
        public double Left { get; set; }
        public double Top { get; set; }
        public double Right { get; set; }
        public double Bottom { get; set; }
        public byte FillAlpha { get; set; }
        public Color FillColor { get; set; }
        public bool FillEnable { get; set; }
        public Size RoundSize { get; set; }

        /// <summary>Start corner</summary>
        public CFviPoint St
        {
            get { return new CFviPoint(Left, Top); }
        }

        public CFviRectangle ToCFviRectangle()
        {
            return new CFviRectangle((int)Left, (int)Top, (int)Right, (int)Bottom);
        }

        internal override void Draw(Graphics g, float mag)
        {
            RectangleF r = RectangleF.FromLTRB((float)Left * mag, (float)Top * mag, (float)(Right + 1) * mag, (float)(Bottom + 1) * mag);
            if (FillEnable)
            {
                using (SolidBrush fill = new SolidBrush(Color.FromArgb(FillAlpha, FillColor)))
                    g.FillRectangle(fill, r);
            }
            using (Pen pen = Pen.ToPen())
                g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height);
        }
    }

    /// <summary>A group of figures shown over the image</summary>
    [Serializable]
    public class CFviOverlay
    {
        public List<CFviGdiFigure> Figures { get; } = new List<CFviGdiFigure>();
    }

    /// <summary>Settings of a built-in overlay; Active turns it on</summary>
    [Serializable]
    public class CFviDraw : CFviGdiObject
    {
        public bool Active { get; set; }
        public bool Enable { get; set; }
        public bool Scaling { get; set; }
        public ScalingMode ScalingMode { get; set; }
    }

    [Serializable]
    public class CFviDrawAscope : CFviDraw { }

    [Serializable]
    public class CFviDrawGrid : CFviDraw { }

    /// <summary>Shows the image's processing window and lets a drag set it</summary>
    [Serializable]
    public class CFviDrawProcarea : CFviDraw { }

    /// <summary>Lets the mouse paint MaskBit into a pattern's mask, or clear it</summary>
    [Serializable]
    public class CFviDrawPatternModify : CFviDraw
    {
        public Color ColorEssential { get; set; }
        public Color ColorMask { get; set; }
        public MaskBit MaskBit { get; set; } = MaskBit.Mask;
        public MaskCursorMode MaskCursorMode { get; set; }
        public Size MaskCursorSize { get; set; } = new Size(1, 1);
    }

    /// <summary>Shows the registration rectangle and origin mark and lets the mouse move them</summary>
    [Serializable]
    public class CFviDrawPatternRegist : CFviDraw
    {
        public CFviGdiPoint CenterMark { get; set; } = new CFviGdiPoint();
        public CFviGdiRectangle RegistRect { get; set; } = new CFviGdiRectangle();
    }

    /// <summary>How a view shows its image: magnification, mask colours and overlays</summary>
    [Serializable]
    public class CFviDisplay : CFviGdiObject
    {
        public BackBufferMode BackBufferMode { get; set; }
        public Size BackBufferSize { get; set; }
        public CFviGdiBrush Background { get; set; } = new CFviGdiBrush();
        public Color BkColor { get; set; }
        public BkMode BkMode { get; set; }
        public int DisplayChannel { get; set; }
        public Rectangle DisplayRect { get; set; }
        public Color EssentialMaskColor { get; set; } = Color.FromArgb(0, 255, 0);
        public bool EssentialMaskEnable { get; set; }
        public bool HalftoneMode { get; set; }
        public Size ImageSize { get; set; }
        public double Magnification { get; set; } = 1;
        public byte MaskAlpha { get; set; } = 127;
        public Color MaskColor { get; set; } = Color.FromArgb(255, 0, 0);
        public bool MaskEnable { get; set; }
        public CFviDrawAscope OverlayAscope { get; set; } = new CFviDrawAscope();
        public CFviDrawGrid OverlayGrid { get; set; } = new CFviDrawGrid();
        public CFviDrawPatternModify OverlayPatternModify { get; set; } = new CFviDrawPatternModify();
        public CFviDrawPatternRegist OverlayPatternRegist { get; set; } = new CFviDrawPatternRegist();
        public CFviDrawProcarea OverlayProcarea { get; set; } = new CFviDrawProcarea();
        public PixelMode PixelMode { get; set; }
        public List<CFviOverlay> Overlays { get; } = new List<CFviOverlay>();
    }
}
