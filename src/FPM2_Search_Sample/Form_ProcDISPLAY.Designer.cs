namespace FPM2_Search_Sample
{
    partial class Form_ProcDISPLAY
    {
        /// <summary>
        /// 必要なデザイナ変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private FVIL.Forms.CFviImageView cFviImageView1;
        private System.Windows.Forms.Button buttonExec;

        /// <summary>
        /// 使用されているリソースに後処理を実行します。
        /// </summary>
        /// <param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows フォーム デザイナで生成されたコード

        /// <summary>
        /// デザイナ サポート用のメソッドです。このメソッドの内容を
        /// コード エディタで変更しないでください。
        /// </summary>
        private void InitializeComponent()
        {
            FVIL.GDI.CFviDisplay cFviDisplay1 = new FVIL.GDI.CFviDisplay();
            FVIL.GDI.CFviGdiBrush cFviGdiBrush1 = new FVIL.GDI.CFviGdiBrush();
            FVIL.GDI.CFviDrawAscope cFviDrawAscope1 = new FVIL.GDI.CFviDrawAscope();
            FVIL.GDI.CFviDrawGrid cFviDrawGrid1 = new FVIL.GDI.CFviDrawGrid();
            FVIL.GDI.CFviDrawPatternModify cFviDrawPatternModify1 = new FVIL.GDI.CFviDrawPatternModify();
            FVIL.GDI.CFviDrawPatternRegist cFviDrawPatternRegist1 = new FVIL.GDI.CFviDrawPatternRegist();
            FVIL.GDI.CFviGdiPoint cFviGdiPoint1 = new FVIL.GDI.CFviGdiPoint();
            FVIL.GDI.CFviGdiBrush cFviGdiBrush2 = new FVIL.GDI.CFviGdiBrush();
            FVIL.GDI.CFviGdiPen cFviGdiPen1 = new FVIL.GDI.CFviGdiPen();
            FVIL.GDI.CFviGdiRectangle cFviGdiRectangle1 = new FVIL.GDI.CFviGdiRectangle();
            FVIL.GDI.CFviGdiBrush cFviGdiBrush3 = new FVIL.GDI.CFviGdiBrush();
            FVIL.GDI.CFviGdiPen cFviGdiPen2 = new FVIL.GDI.CFviGdiPen();
            FVIL.GDI.CFviDrawProcarea cFviDrawProcarea1 = new FVIL.GDI.CFviDrawProcarea();
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.buttonExec = new System.Windows.Forms.Button();
            this.cFviImageView1 = new FVIL.Forms.CFviImageView();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            this.SuspendLayout();
            // 
            // splitContainer1
            // 
            this.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.splitContainer1.Location = new System.Drawing.Point(0, 0);
            this.splitContainer1.Name = "splitContainer1";
            this.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal;
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.buttonExec);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.cFviImageView1);
            this.splitContainer1.Size = new System.Drawing.Size(722, 626);
            this.splitContainer1.SplitterDistance = 64;
            this.splitContainer1.TabIndex = 0;
            // 
            // buttonExec
            // 
            this.buttonExec.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.buttonExec.Location = new System.Drawing.Point(575, 12);
            this.buttonExec.Name = "buttonExec";
            this.buttonExec.Size = new System.Drawing.Size(135, 35);
            this.buttonExec.TabIndex = 0;
            this.buttonExec.Text = "設定";
            this.buttonExec.UseVisualStyleBackColor = true;
            this.buttonExec.Click += new System.EventHandler(this.buttonExec_Click);
            // 
            // cFviImageView1
            // 
            this.cFviImageView1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            cFviDisplay1.BackBufferMode = FVIL.GDI.BackBufferMode.None;
            cFviDisplay1.BackBufferSize = new System.Drawing.Size(0, 0);
            cFviGdiBrush1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiBrush1.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush1.Style = FVIL.GDI.BrushStyle.Solid;
            cFviDisplay1.Background = cFviGdiBrush1;
            cFviDisplay1.BkColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            cFviDisplay1.BkMode = FVIL.GDI.BkMode.Brush;
            cFviDisplay1.DisplayChannel = 0;
            cFviDisplay1.DisplayRect = new System.Drawing.Rectangle(0, 0, 716, 552);
            cFviDisplay1.EssentialMaskColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            cFviDisplay1.EssentialMaskEnable = false;
            cFviDisplay1.HalftoneMode = false;
            cFviDisplay1.ImageSize = new System.Drawing.Size(640, 480);
            cFviDisplay1.Magnification = 1;
            cFviDisplay1.MaskAlpha = ((byte)(127));
            cFviDisplay1.MaskColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviDisplay1.MaskEnable = false;
            cFviDrawAscope1.Active = false;
            cFviDrawAscope1.Enable = false;
            cFviDrawAscope1.Scaling = false;
            cFviDrawAscope1.ScalingMode = FVIL.GDI.ScalingMode.Fit2Image;
            cFviDisplay1.OverlayAscope = cFviDrawAscope1;
            cFviDrawGrid1.Active = false;
            cFviDrawGrid1.Enable = false;
            cFviDrawGrid1.Scaling = false;
            cFviDrawGrid1.ScalingMode = FVIL.GDI.ScalingMode.Normal;
            cFviDisplay1.OverlayGrid = cFviDrawGrid1;
            cFviDrawPatternModify1.Active = false;
            cFviDrawPatternModify1.ColorEssential = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            cFviDrawPatternModify1.ColorMask = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviDrawPatternModify1.Enable = false;
            cFviDrawPatternModify1.MaskBit = FVIL.Data.Pattern.MaskBit.W1_B1;
            cFviDrawPatternModify1.MaskCursorMode = FVIL.GDI.MaskCursorMode.CURSOR2;
            cFviDrawPatternModify1.MaskCursorSize = new System.Drawing.Size(1, 1);
            cFviDrawPatternModify1.Scaling = true;
            cFviDrawPatternModify1.ScalingMode = FVIL.GDI.ScalingMode.Normal;
            cFviDisplay1.OverlayPatternModify = cFviDrawPatternModify1;
            cFviDrawPatternRegist1.Active = false;
            cFviGdiPoint1.BkColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiPoint1.BkMode = FVIL.GDI.BkMode.Opaque;
            cFviGdiBrush2.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiBrush2.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush2.Style = FVIL.GDI.BrushStyle.Solid;
            cFviGdiPoint1.Brush = cFviGdiBrush2;
            cFviGdiPoint1.Enable = true;
            cFviGdiPen1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiPen1.Style = FVIL.GDI.PenStyle.Solid;
            cFviGdiPen1.Width = ((uint)(1u));
            cFviGdiPoint1.Pen = cFviGdiPen1;
            cFviGdiPoint1.Select = false;
            cFviGdiPoint1.Size = new System.Drawing.Size(10, 10);
            cFviGdiPoint1.Style = FVIL.GDI.FigureStyle.Cross;
            cFviGdiPoint1.X = ((double)(10));
            cFviGdiPoint1.Y = ((double)(10));
            cFviDrawPatternRegist1.CenterMark = cFviGdiPoint1;
            cFviDrawPatternRegist1.Enable = false;
            cFviGdiRectangle1.BkColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiRectangle1.BkMode = FVIL.GDI.BkMode.Opaque;
            cFviGdiRectangle1.Bottom = ((double)(100));
            cFviGdiBrush3.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            cFviGdiBrush3.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush3.Style = FVIL.GDI.BrushStyle.Solid;
            cFviGdiRectangle1.Brush = cFviGdiBrush3;
            cFviGdiRectangle1.Enable = true;
            cFviGdiRectangle1.FillAlpha = ((byte)(63));
            cFviGdiRectangle1.FillColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            cFviGdiRectangle1.FillEnable = true;
            cFviGdiRectangle1.Left = ((double)(10));
            cFviGdiPen2.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            cFviGdiPen2.Style = FVIL.GDI.PenStyle.Solid;
            cFviGdiPen2.Width = ((uint)(1u));
            cFviGdiRectangle1.Pen = cFviGdiPen2;
            cFviGdiRectangle1.Right = ((double)(100));
            cFviGdiRectangle1.RoundSize = new System.Drawing.Size(0, 0);
            cFviGdiRectangle1.Select = false;
            cFviGdiRectangle1.Top = ((double)(10));
            cFviDrawPatternRegist1.RegistRect = cFviGdiRectangle1;
            cFviDrawPatternRegist1.Scaling = true;
            cFviDrawPatternRegist1.ScalingMode = FVIL.GDI.ScalingMode.Fit2Image;
            cFviDisplay1.OverlayPatternRegist = cFviDrawPatternRegist1;
            cFviDrawProcarea1.Active = false;
            cFviDrawProcarea1.Enable = false;
            cFviDrawProcarea1.Scaling = false;
            cFviDrawProcarea1.ScalingMode = FVIL.GDI.ScalingMode.Normal;
            cFviDisplay1.OverlayProcarea = cFviDrawProcarea1;
            cFviDisplay1.PixelMode = FVIL.PixelMode.MODE_8;
            this.cFviImageView1.Display = cFviDisplay1;
            this.cFviImageView1.EnableMouseGrip = false;
            this.cFviImageView1.EnableScrollBar = true;
            this.cFviImageView1.FocusMode = FVIL.Forms.FocusMode.Select;
            this.cFviImageView1.Image = null;
            this.cFviImageView1.Location = new System.Drawing.Point(3, 3);
            this.cFviImageView1.Name = "cFviImageView1";
            this.cFviImageView1.Size = new System.Drawing.Size(716, 552);
            this.cFviImageView1.TabIndex = 0;
            // 
            // Form_ProcDISPLAY
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(722, 626);
            this.Controls.Add(this.splitContainer1);
            this.Name = "Form_ProcDISPLAY";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Load += new System.EventHandler(this.Form_ProcDISPLAY_Load);
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            this.splitContainer1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

    }
}
