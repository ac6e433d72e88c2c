namespace FPM2_Search_Sample
{
    partial class Form_PTNDISPLAY
    {
        /// <summary>
        /// 必要なデザイナー変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// 使用中のリソースをすべてクリーンアップします。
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

        #region Windows フォーム デザイナーで生成されたコード

        /// <summary>
        /// デザイナー サポートに必要なメソッドです。このメソッドの内容を
        /// コード エディターで変更しないでください。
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
            this.cFviImageView1 = new FVIL.Forms.CFviImageView();
            this.checkBoxPtnEdgeDisplay = new System.Windows.Forms.CheckBox();
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.groupBoxKindMask = new System.Windows.Forms.GroupBox();
            this.radioButtonModeMask = new System.Windows.Forms.RadioButton();
            this.radioButtonModeEssential = new System.Windows.Forms.RadioButton();
            this.comboBoxPatternMag = new System.Windows.Forms.ComboBox();
            this.label1 = new System.Windows.Forms.Label();
            this.groupBoxPenForm = new System.Windows.Forms.GroupBox();
            this.comboBoxCursorSize = new System.Windows.Forms.ComboBox();
            this.radioButtonModeEraser = new System.Windows.Forms.RadioButton();
            this.radioButtonModePen = new System.Windows.Forms.RadioButton();
            this.button_Cancel = new System.Windows.Forms.Button();
            this.button_OK = new System.Windows.Forms.Button();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            this.groupBoxKindMask.SuspendLayout();
            this.groupBoxPenForm.SuspendLayout();
            this.SuspendLayout();
            // 
            // cFviImageView1
            // 
            this.cFviImageView1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            cFviDisplay1.AllocateOption = 0;
            cFviDisplay1.BackBufferMode = FVIL.GDI.BackBufferMode.Disable;
            cFviDisplay1.BackBufferSize = new System.Drawing.Size(0, 0);
            cFviGdiBrush1.AllocateOption = 0;
            cFviGdiBrush1.Color = System.Drawing.Color.FromArgb(0, 0, 0);
            cFviGdiBrush1.DenyDisposeBody = true;
            cFviGdiBrush1.ErrorCode = 0;
            cFviGdiBrush1.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush1.Style = FVIL.GDI.BrushStyle.Hollow;
            cFviDisplay1.Background = cFviGdiBrush1;
            cFviDisplay1.BkColor = System.Drawing.Color.FromArgb(255, 255, 255);
            cFviDisplay1.BkMode = FVIL.GDI.BkMode.Opaque;
            cFviDisplay1.DenyDisposeBody = false;
            cFviDisplay1.DisplayChannel = 0;
            cFviDisplay1.DisplayRect = new System.Drawing.Rectangle(0, 0, 380, 380);
            cFviDisplay1.ErrorCode = 0;
            cFviDisplay1.EssentialMaskColor = System.Drawing.Color.FromArgb(0, 255, 0);
            cFviDisplay1.EssentialMaskEnable = false;
            cFviDisplay1.HalftoneMode = false;
            cFviDisplay1.ImageSize = new System.Drawing.Size(640, 480);
            cFviDisplay1.Magnification = 1D;
            cFviDisplay1.MaskAlpha = ((byte)(127));
            cFviDisplay1.MaskColor = System.Drawing.Color.FromArgb(255, 0, 0);
            cFviDisplay1.MaskEnable = false;
            cFviDrawAscope1.Active = false;
            cFviDrawAscope1.AllocateOption = 0;
            cFviDrawAscope1.DenyDisposeBody = false;
            cFviDrawAscope1.Enable = false;
            cFviDrawAscope1.ErrorCode = 0;
            cFviDrawAscope1.Scaling = false;
            cFviDrawAscope1.ScalingMode = FVIL.GDI.ScalingMode.Center;
            cFviDisplay1.OverlayAscope = cFviDrawAscope1;
            cFviDrawGrid1.Active = false;
            cFviDrawGrid1.AllocateOption = 0;
            cFviDrawGrid1.DenyDisposeBody = false;
            cFviDrawGrid1.Enable = false;
            cFviDrawGrid1.ErrorCode = 0;
            cFviDrawGrid1.Scaling = false;
            cFviDrawGrid1.ScalingMode = FVIL.GDI.ScalingMode.TopLeft;
            cFviDisplay1.OverlayGrid = cFviDrawGrid1;
            cFviDrawPatternModify1.Active = false;
            cFviDrawPatternModify1.AllocateOption = 0;
            cFviDrawPatternModify1.ColorEssential = System.Drawing.Color.FromArgb(0, 255, 0);
            cFviDrawPatternModify1.ColorMask = System.Drawing.Color.FromArgb(255, 0, 0);
            cFviDrawPatternModify1.DenyDisposeBody = false;
            cFviDrawPatternModify1.Enable = false;
            cFviDrawPatternModify1.ErrorCode = 0;
            cFviDrawPatternModify1.MaskBit = FVIL.Data.Pattern.MaskBit.Mask;
            cFviDrawPatternModify1.MaskCursorMode = FVIL.GDI.MaskCursorMode.Pen;
            cFviDrawPatternModify1.MaskCursorSize = new System.Drawing.Size(1, 1);
            cFviDrawPatternModify1.Scaling = true;
            cFviDrawPatternModify1.ScalingMode = FVIL.GDI.ScalingMode.TopLeft;
            cFviDisplay1.OverlayPatternModify = cFviDrawPatternModify1;
            cFviDrawPatternRegist1.Active = false;
            cFviDrawPatternRegist1.AllocateOption = 0;
            cFviGdiPoint1.AllocateOption = 0;
            cFviGdiPoint1.BkColor = System.Drawing.Color.FromArgb(0, 0, 0);
            cFviGdiPoint1.BkMode = FVIL.GDI.BkMode.Transparent;
            cFviGdiBrush2.AllocateOption = 0;
            cFviGdiBrush2.Color = System.Drawing.Color.FromArgb(0, 0, 0);
            cFviGdiBrush2.DenyDisposeBody = true;
            cFviGdiBrush2.ErrorCode = 0;
            cFviGdiBrush2.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush2.Style = FVIL.GDI.BrushStyle.Hollow;
            cFviGdiPoint1.Brush = cFviGdiBrush2;
            cFviGdiPoint1.DenyDisposeBody = false;
            cFviGdiPoint1.Enable = true;
            cFviGdiPoint1.ErrorCode = 0;
            cFviGdiPen1.AllocateOption = 0;
            cFviGdiPen1.Color = System.Drawing.Color.FromArgb(255, 0, 0);
            cFviGdiPen1.DenyDisposeBody = true;
            cFviGdiPen1.ErrorCode = 0;
            cFviGdiPen1.Style = FVIL.GDI.PenStyle.Solid;
            cFviGdiPen1.Width = ((uint)(1u));
            cFviGdiPoint1.Pen = cFviGdiPen1;
            cFviGdiPoint1.Select = false;
            cFviGdiPoint1.Size = new System.Drawing.Size(10, 10);
            cFviGdiPoint1.Style = FVIL.GDI.FigureStyle.Cross;
            cFviGdiPoint1.X = 10D;
            cFviGdiPoint1.Y = 10D;
            cFviDrawPatternRegist1.CenterMark = cFviGdiPoint1;
            cFviDrawPatternRegist1.DenyDisposeBody = false;
            cFviDrawPatternRegist1.Enable = false;
            cFviDrawPatternRegist1.ErrorCode = 0;
            cFviGdiRectangle1.AllocateOption = 0;
            cFviGdiRectangle1.BkColor = System.Drawing.Color.FromArgb(0, 0, 0);
            cFviGdiRectangle1.BkMode = FVIL.GDI.BkMode.Transparent;
            cFviGdiRectangle1.Bottom = 100D;
            cFviGdiBrush3.AllocateOption = 0;
            cFviGdiBrush3.Color = System.Drawing.Color.FromArgb(0, 0, 0);
            cFviGdiBrush3.DenyDisposeBody = true;
            cFviGdiBrush3.ErrorCode = 0;
            cFviGdiBrush3.Hatch = FVIL.GDI.HatchStyle.Horizontal;
            cFviGdiBrush3.Style = FVIL.GDI.BrushStyle.Hollow;
            cFviGdiRectangle1.Brush = cFviGdiBrush3;
            cFviGdiRectangle1.DenyDisposeBody = false;
            cFviGdiRectangle1.Enable = true;
            cFviGdiRectangle1.ErrorCode = 0;
            cFviGdiRectangle1.FillAlpha = ((byte)(63));
            cFviGdiRectangle1.FillColor = System.Drawing.Color.FromArgb(0, 255, 0);
            cFviGdiRectangle1.FillEnable = true;
            cFviGdiRectangle1.Left = 10D;
            cFviGdiPen2.AllocateOption = 0;
            cFviGdiPen2.Color = System.Drawing.Color.FromArgb(0, 255, 0);
            cFviGdiPen2.DenyDisposeBody = true;
            cFviGdiPen2.ErrorCode = 0;
            cFviGdiPen2.Style = FVIL.GDI.PenStyle.Solid;
            cFviGdiPen2.Width = ((uint)(1u));
            cFviGdiRectangle1.Pen = cFviGdiPen2;
            cFviGdiRectangle1.Right = 100D;
            cFviGdiRectangle1.RoundSize = new System.Drawing.Size(0, 0);
            cFviGdiRectangle1.Select = false;
            cFviGdiRectangle1.Top = 10D;
            cFviDrawPatternRegist1.RegistRect = cFviGdiRectangle1;
            cFviDrawPatternRegist1.Scaling = true;
            cFviDrawPatternRegist1.ScalingMode = FVIL.GDI.ScalingMode.Center;
            cFviDisplay1.OverlayPatternRegist = cFviDrawPatternRegist1;
            cFviDrawProcarea1.Active = false;
            cFviDrawProcarea1.AllocateOption = 0;
            cFviDrawProcarea1.DenyDisposeBody = false;
            cFviDrawProcarea1.Enable = false;
            cFviDrawProcarea1.ErrorCode = 0;
            cFviDrawProcarea1.Scaling = false;
            cFviDrawProcarea1.ScalingMode = FVIL.GDI.ScalingMode.TopLeft;
            cFviDisplay1.OverlayProcarea = cFviDrawProcarea1;
            cFviDisplay1.PixelMode = FVIL.PixelMode.Unpacking;
            this.cFviImageView1.Display = cFviDisplay1;
            this.cFviImageView1.EnableMouseGrip = false;
            this.cFviImageView1.EnableScrollBar = true;
            this.cFviImageView1.FocusMode = FVIL.Forms.FocusMode.None;
            this.cFviImageView1.Image = null;
            this.cFviImageView1.Location = new System.Drawing.Point(3, 3);
            this.cFviImageView1.Name = "cFviImageView1";
            this.cFviImageView1.Size = new System.Drawing.Size(380, 380);
            this.cFviImageView1.TabIndex = 0;
            // 
            // checkBoxPtnEdgeDisplay
            // 
            this.checkBoxPtnEdgeDisplay.AutoSize = true;
            this.checkBoxPtnEdgeDisplay.Location = new System.Drawing.Point(12, 12);
            this.checkBoxPtnEdgeDisplay.Name = "checkBoxPtnEdgeDisplay";
            this.checkBoxPtnEdgeDisplay.Size = new System.Drawing.Size(74, 16);
            this.checkBoxPtnEdgeDisplay.TabIndex = 1;
            this.checkBoxPtnEdgeDisplay.Text = "エッジ表示";
            this.checkBoxPtnEdgeDisplay.UseVisualStyleBackColor = true;
            this.checkBoxPtnEdgeDisplay.CheckedChanged += new System.EventHandler(this.checkBoxPtnEdgeDisplay_CheckedChanged);
            // 
            // splitContainer1
            // 
            this.splitContainer1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.splitContainer1.Location = new System.Drawing.Point(0, 0);
            this.splitContainer1.Name = "splitContainer1";
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.groupBoxKindMask);
            this.splitContainer1.Panel1.Controls.Add(this.comboBoxPatternMag);
            this.splitContainer1.Panel1.Controls.Add(this.label1);
            this.splitContainer1.Panel1.Controls.Add(this.groupBoxPenForm);
            this.splitContainer1.Panel1.Controls.Add(this.button_Cancel);
            this.splitContainer1.Panel1.Controls.Add(this.button_OK);
            this.splitContainer1.Panel1.Controls.Add(this.checkBoxPtnEdgeDisplay);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.cFviImageView1);
            this.splitContainer1.Size = new System.Drawing.Size(515, 386);
            this.splitContainer1.SplitterDistance = 125;
            this.splitContainer1.TabIndex = 2;
            // 
            // groupBoxKindMask
            // 
            this.groupBoxKindMask.Controls.Add(this.radioButtonModeMask);
            this.groupBoxKindMask.Controls.Add(this.radioButtonModeEssential);
            this.groupBoxKindMask.Location = new System.Drawing.Point(12, 205);
            this.groupBoxKindMask.Name = "groupBoxKindMask";
            this.groupBoxKindMask.Size = new System.Drawing.Size(102, 77);
            this.groupBoxKindMask.TabIndex = 7;
            this.groupBoxKindMask.TabStop = false;
            this.groupBoxKindMask.Text = "マスク設定";
            this.groupBoxKindMask.Visible = false;
            // 
            // radioButtonModeMask
            // 
            this.radioButtonModeMask.AutoSize = true;
            this.radioButtonModeMask.Checked = true;
            this.radioButtonModeMask.Location = new System.Drawing.Point(15, 24);
            this.radioButtonModeMask.Name = "radioButtonModeMask";
            this.radioButtonModeMask.Size = new System.Drawing.Size(49, 16);
            this.radioButtonModeMask.TabIndex = 1;
            this.radioButtonModeMask.TabStop = true;
            this.radioButtonModeMask.Text = "マスク";
            this.radioButtonModeMask.UseVisualStyleBackColor = true;
            this.radioButtonModeMask.CheckedChanged += new System.EventHandler(this.radioButtonModeMask_CheckedChanged);
            // 
            // radioButtonModeEssential
            // 
            this.radioButtonModeEssential.AutoSize = true;
            this.radioButtonModeEssential.Location = new System.Drawing.Point(15, 46);
            this.radioButtonModeEssential.Name = "radioButtonModeEssential";
            this.radioButtonModeEssential.Size = new System.Drawing.Size(83, 16);
            this.radioButtonModeEssential.TabIndex = 0;
            this.radioButtonModeEssential.Text = "不可欠領域";
            this.radioButtonModeEssential.UseVisualStyleBackColor = true;
            this.radioButtonModeEssential.CheckedChanged += new System.EventHandler(this.radioButtonModeEssential_CheckedChanged);
            // 
            // comboBoxPatternMag
            // 
            this.comboBoxPatternMag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxPatternMag.FormattingEnabled = true;
            this.comboBoxPatternMag.Location = new System.Drawing.Point(12, 62);
            this.comboBoxPatternMag.Name = "comboBoxPatternMag";
            this.comboBoxPatternMag.Size = new System.Drawing.Size(90, 20);
            this.comboBoxPatternMag.TabIndex = 6;
            this.comboBoxPatternMag.SelectedIndexChanged += new System.EventHandler(this.comboBoxPatternMag_SelectedIndexChanged);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(10, 43);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(80, 12);
            this.label1.TabIndex = 5;
            this.label1.Text = "パタン表示倍率";
            // 
            // groupBoxPenForm
            // 
            this.groupBoxPenForm.Controls.Add(this.comboBoxCursorSize);
            this.groupBoxPenForm.Controls.Add(this.radioButtonModeEraser);
            this.groupBoxPenForm.Controls.Add(this.radioButtonModePen);
            this.groupBoxPenForm.Location = new System.Drawing.Point(12, 97);
            this.groupBoxPenForm.Name = "groupBoxPenForm";
            this.groupBoxPenForm.Size = new System.Drawing.Size(102, 95);
            this.groupBoxPenForm.TabIndex = 4;
            this.groupBoxPenForm.TabStop = false;
            this.groupBoxPenForm.Text = "ペン形状";
            // 
            // comboBoxCursorSize
            // 
            this.comboBoxCursorSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxCursorSize.FormattingEnabled = true;
            this.comboBoxCursorSize.Location = new System.Drawing.Point(15, 67);
            this.comboBoxCursorSize.Name = "comboBoxCursorSize";
            this.comboBoxCursorSize.Size = new System.Drawing.Size(70, 20);
            this.comboBoxCursorSize.TabIndex = 2;
            this.comboBoxCursorSize.SelectedIndexChanged += new System.EventHandler(this.comboBoxCursorSize_SelectedIndexChanged);
            // 
            // radioButtonModeEraser
            // 
            this.radioButtonModeEraser.AutoSize = true;
            this.radioButtonModeEraser.Location = new System.Drawing.Point(15, 45);
            this.radioButtonModeEraser.Name = "radioButtonModeEraser";
            this.radioButtonModeEraser.Size = new System.Drawing.Size(63, 16);
            this.radioButtonModeEraser.TabIndex = 1;
            this.radioButtonModeEraser.Text = "消しゴム";
            this.radioButtonModeEraser.UseVisualStyleBackColor = true;
            this.radioButtonModeEraser.CheckedChanged += new System.EventHandler(this.radioButtonModeEraser_CheckedChanged);
            // 
            // radioButtonModePen
            // 
            this.radioButtonModePen.AutoSize = true;
            this.radioButtonModePen.Checked = true;
            this.radioButtonModePen.Location = new System.Drawing.Point(15, 23);
            this.radioButtonModePen.Name = "radioButtonModePen";
            this.radioButtonModePen.Size = new System.Drawing.Size(42, 16);
            this.radioButtonModePen.TabIndex = 0;
            this.radioButtonModePen.TabStop = true;
            this.radioButtonModePen.Text = "ペン";
            this.radioButtonModePen.UseVisualStyleBackColor = true;
            this.radioButtonModePen.CheckedChanged += new System.EventHandler(this.radioButtonModePen_CheckedChanged);
            // 
            // button_Cancel
            // 
            this.button_Cancel.Location = new System.Drawing.Point(22, 353);
            this.button_Cancel.Name = "button_Cancel";
            this.button_Cancel.Size = new System.Drawing.Size(75, 23);
            this.button_Cancel.TabIndex = 3;
            this.button_Cancel.Text = "Cancel";
            this.button_Cancel.UseVisualStyleBackColor = true;
            this.button_Cancel.Click += new System.EventHandler(this.button_Cancel_Click);
            // 
            // button_OK
            // 
            this.button_OK.Location = new System.Drawing.Point(22, 319);
            this.button_OK.Name = "button_OK";
            this.button_OK.Size = new System.Drawing.Size(75, 23);
            this.button_OK.TabIndex = 2;
            this.button_OK.Text = "OK";
            this.button_OK.UseVisualStyleBackColor = true;
            this.button_OK.Visible = false;
            this.button_OK.Click += new System.EventHandler(this.button_OK_Click);
            // 
            // Form_PTNDISPLAY
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(516, 388);
            this.Controls.Add(this.splitContainer1);
            this.Name = "Form_PTNDISPLAY";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Form_PTNDISPLAY";
            this.Load += new System.EventHandler(this.Form_PTNDISPLAY_Load);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.Form_PTNDISPLAY_FormClosed);
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel1.PerformLayout();
            this.splitContainer1.Panel2.ResumeLayout(false);
            this.splitContainer1.ResumeLayout(false);
            this.groupBoxKindMask.ResumeLayout(false);
            this.groupBoxKindMask.PerformLayout();
            this.groupBoxPenForm.ResumeLayout(false);
            this.groupBoxPenForm.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.CheckBox checkBoxPtnEdgeDisplay;
        private FVIL.Forms.CFviImageView cFviImageView1;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private System.Windows.Forms.Button button_Cancel;
        private System.Windows.Forms.Button button_OK;
        private System.Windows.Forms.GroupBox groupBoxPenForm;
        private System.Windows.Forms.ComboBox comboBoxCursorSize;
        private System.Windows.Forms.RadioButton radioButtonModeEraser;
        private System.Windows.Forms.RadioButton radioButtonModePen;
        private System.Windows.Forms.ComboBox comboBoxPatternMag;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.GroupBox groupBoxKindMask;
        private System.Windows.Forms.RadioButton radioButtonModeMask;
        private System.Windows.Forms.RadioButton radioButtonModeEssential;
    }
}
