/*
 * Shows a clone of the caller's image in the image view and lets the user edit either the
 * pattern-registration overlay or the processing-area overlay. Set_image must run before the form
 * loads, and Set_pattern before a pattern-mode click; one of the two Set_Overlay methods then
 * picks the mode, which m_flag records. On the settings button, pattern mode builds the pattern
 * from the clone using the rectangle and centre mark, and processing-area mode copies the clone's
 * Window back onto the original image.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FPM2_Search_Sample
{
    /// <summary>
    /// フォームクラス(登録用)
    /// </summary>
    public partial class Form_ProcDISPLAY : Form
    {
#region フィールドメンバ
        /// <summary>画像</summary>   
        private FVIL.Data.CFviImage m_image = new FVIL.Data.CFviImage();
        /// <summary>オリジナル画像</summary> 
        private FVIL.Data.CFviImage m_image_org = null;
        /// <summary>パターン</summary>   
        private FVIL.Data.CFviPattern m_pattern = null;
        /// <summary>ポイント(X)</summary> 
        private double m_point_X;
        /// <summary>ポイント(Y)</summary> 
        private double m_point_Y;
        /// <summary> 表示setting</summary> 
        private bool m_flag;
#endregion
#region メソッドメンバ
        /// <summary>
        /// constructor
        /// </summary>
        public Form_ProcDISPLAY()
        {
            InitializeComponent();
        }

        /// <summary>Imageをsettingする。
        /// </summary>
        /// <param name="param"></param>
        public void Set_image(FVIL.Data.CFviImage param)
        {
            // The original is kept only so the processing-area mode can write the edited Window
            // back to it.
            this.m_image_org = param;
            // Overlays are shown on this clone, so the caller's image is changed only by the
            // Window copy on the settings button.
            this.m_image = (FVIL.Data.CFviImage)param.Clone();
        }

        /// <summary>Patternを画像にset。
        /// </summary>
        /// <param name="param"></param>
        public void Set_pattern(FVIL.Data.CFviPattern param)
        {
            this.m_pattern = param;
        }

        /// <summary>画像を表示
        /// </summary>
        public void Set_OverlayPattern()
        {
            // True selects pattern registration on the settings button.
            this.m_flag = true;
            this.cFviImageView1.Display.OverlayPatternRegist.Active = true;
            this.cFviImageView1.Refresh();

        }

        /// <summary>画像を表示
        /// </summary>
        public void Set_OverlayProc()
        {
            // False selects the Window write-back on the settings button.
            this.m_flag = false;
            this.cFviImageView1.Display.OverlayProcarea.Active = true;
            this.cFviImageView1.Refresh();
        }
#endregion
#region イベントメンバ
        /// <summary>
        /// フォームロード
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void Form_ProcDISPLAY_Load(object sender, EventArgs e)
        {
            cFviImageView1.Image = m_image;
            cFviImageView1.Refresh();

            // The centre mark's starting position is stored as a baseline so the settings button
            // can tell whether the user moved it.
            this.m_point_X = this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.X;
            this.m_point_Y = this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.Y;
        }

        /// <summary>
        /// 「設定」ボタン
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void buttonExec_Click(object sender, EventArgs e)
        {
            // m_flagにsetした何れか
            if (this.m_flag)
            {
                // 原点が移動していない場合
                if (this.m_point_X == this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.X
                    && this.m_point_Y == this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.Y)
                {
                    // 原点を置換
                    this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.X = this.cFviImageView1.Display.OverlayPatternRegist.RegistRect.St.X;
                    // If the mark was not moved, both coordinates are taken from the rectangle's
                    // start corner; a rectangle dragged to start at (50, 60) puts the origin at
                    // (50, 60).
                    this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.Y = this.cFviImageView1.Display.OverlayPatternRegist.RegistRect.St.Y;
                }
                // pattenImageを生成、登録する
                this.m_pattern.MakePattern(this.m_image,
                    this.cFviImageView1.Display.OverlayPatternRegist.RegistRect.ToCFviRectangle(),
                    this.cFviImageView1.Display.OverlayPatternRegist.CenterMark.ToCFviPoint());
                this.Close();
            }
            else
            {
                //imageをwindowで置換
                this.m_image_org.Window = this.m_image.Window;
                // Pattern mode never writes to the original image; only this branch does.
                this.Close();
            }
        }
#endregion
    }
}
