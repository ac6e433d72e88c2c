/*
 * Shows a pattern image in a dialog, can overlay the template's feature edges on it, and in mask
 * mode lets the user paint mask or essential bits onto a working copy. The caller must call
 * Set_pattern before showing the form, because Load clones m_pattern_org, and can call
 * Set_template and then Mode_Pattern or Mode_Mask to pick which controls appear. All drawing goes
 * to m_pattern_temp, and only the OK button copies it back into the caller's pattern.
 */
using FVIL;
using FVIL.Data;
using FVIL.Data.Pattern;
using FVIL.Edge;
using FVIL.Forms;
using FVIL.GDI;
using FVIL.FPM2;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace FPM2_Search_Sample
{
    public partial class Form_PTNDISPLAY : Form
    {
        /// <summary>
        /// Caller's pattern; it is written only by button_OK_Click, through CopyFrom.
        /// </summary>
        private CFviPattern m_pattern_org;
        /// <summary>
        /// Working clone that is displayed and edited, made afresh in each Load.
        /// </summary>
        private CFviPattern m_pattern_temp;
        /// <summary>
        /// Holds the edge figures; Load adds it to the display and FormClosed removes it.
        /// </summary>
        private CFviOverlay overlayEdge = new CFviOverlay();
        /// <summary>
        /// Empty default, replaced by Set_template; the edge display reads its feature edges.
        /// </summary>
        private CFviFPM2Template template = new CFviFPM2Template();

        public Form_PTNDISPLAY()
        {
            InitializeComponent();
        }

        private void Form_PTNDISPLAY_Load(object sender, EventArgs e)
        {
            comboBoxPatternMag.Items.Clear();
            comboBoxPatternMag.Items.Add("1");
            comboBoxPatternMag.Items.Add("2");
            comboBoxPatternMag.Items.Add("4");
            // After Clear the index is -1, so setting 0 raises SelectedIndexChanged, which sets
            // magnification 1 and refreshes.
            comboBoxPatternMag.SelectedIndex = 0;

            comboBoxCursorSize.Items.Clear();
            comboBoxCursorSize.Items.Add("1");
            comboBoxCursorSize.Items.Add("3");
            comboBoxCursorSize.Items.Add("5");
            comboBoxCursorSize.Items.Add("7");
            comboBoxCursorSize.Items.Add("11");
            // This also raises SelectedIndexChanged, which sets the cursor to 1 by 1.
            comboBoxCursorSize.SelectedIndex = 0;

            // Throws if Set_pattern was never called; editing a clone keeps the caller's pattern
            // unchanged until OK.
            m_pattern_temp = (CFviPattern)m_pattern_org.Clone();
            cFviImageView1.Image = m_pattern_temp;
            cFviImageView1.Display.Overlays.Add(overlayEdge);
            cFviImageView1.Refresh();
        }
        public void Set_pattern(CFviPattern param)
        {
            m_pattern_org = param;
        }

        public void Set_template(CFviFPM2Template param)
        {
            template = param;
        }

        private void checkBoxPtnEdgeDisplay_CheckedChanged(object sender, EventArgs e)
        {
            // エッジの表示
            if (checkBoxPtnEdgeDisplay.Checked)
            {
                // Checking adds one figure per edge and unchecking clears them all, so the overlay
                // never holds two sets at once.
                List<CFviEdgeData> edges = template.GetFeatureEdges();

                for (int i = 0; i < edges.Count; i++)
                {
                    CFviEdgeData edge = edges[i];
                    CFviGdiPoint figure = new CFviGdiPoint(edge.Position);
                    figure.Size = new Size(3, 1);
                    figure.Style = FigureStyle.Line;
                    figure.Angle = edge.Angle;
                    figure.Pen.Color = Color.FromArgb(0, 255, 0);
                    overlayEdge.Figures.Add(figure);
                }
            }
            else
            {
                overlayEdge.Figures.Clear();
            }
            cFviImageView1.Refresh();
        }

        private void Form_PTNDISPLAY_FormClosed(object sender, FormClosedEventArgs e)
        {
            // If the box was checked, this raises CheckedChanged, which clears the figures and
            // refreshes.
            checkBoxPtnEdgeDisplay.Checked = false;
            overlayEdge.Figures.Clear();
            // Load adds the overlay again when the form is shown again.
            cFviImageView1.Display.Overlays.Remove(overlayEdge);
            cFviImageView1.Refresh();
        }
        /// <summary>
        /// モード：パタン
        /// </summary>
        public void Mode_Pattern()
        {
            button_OK.Visible = false;
            button_Cancel.Text = "戻る";
            groupBoxPenForm.Visible = false;
            groupBoxKindMask.Visible = false;
        }
        /// <summary>
        /// モード:マスク
        /// </summary>
        public void Mode_Mask()
        {
            button_OK.Visible = true;
            button_Cancel.Text = "Cancel";
            groupBoxPenForm.Visible = true;
            groupBoxKindMask.Visible = true;
            // The designer leaves these off, so only mask mode shows the mask colours and lets
            // mouse strokes change the pattern.
            cFviImageView1.Display.MaskEnable = true;
            cFviImageView1.Display.EssentialMaskEnable = true;
            cFviImageView1.Display.OverlayPatternModify.Active = true;
        }
        private void radioButtonModePen_CheckedChanged(object sender, EventArgs e)
        {
            // The two radio buttons share a group, so only the newly checked one sets its mode,
            // but each change raises the event on both buttons.
            this.cFviImageView1.Display.OverlayPatternModify.MaskCursorMode = MaskCursorMode.Pen;
        }
        private void radioButtonModeEraser_CheckedChanged(object sender, EventArgs e)
        {
            this.cFviImageView1.Display.OverlayPatternModify.MaskCursorMode = MaskCursorMode.Eraser;
        }
        private void radioButtonModeMask_CheckedChanged(object sender, EventArgs e)
        {
            // Chooses which bit a stroke writes: Mask here, Essential in the next handler.
            this.cFviImageView1.Display.OverlayPatternModify.MaskBit = MaskBit.Mask;
        }
        private void radioButtonModeEssential_CheckedChanged(object sender, EventArgs e)
        {
            this.cFviImageView1.Display.OverlayPatternModify.MaskBit = MaskBit.Essential;
        }
        private void comboBoxCursorSize_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 to 4 maps to the listed odd widths, giving a square cursor, for example
            // index 2 gives 5 by 5; -1 falls back to 1 by 1.
            switch (comboBoxCursorSize.SelectedIndex)
            {
                case 0:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(1, 1);
                    break;
                case 1:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(3, 3);
                    break;
                case 2:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(5, 5);
                    break;
                case 3:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(7, 7);
                    break;
                case 4:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(11, 11);
                    break;
                default:
                    this.cFviImageView1.Display.OverlayPatternModify.MaskCursorSize = new Size(1, 1);
                    break;
            }
        }
        private void comboBoxPatternMag_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0, 1, 2 gives 1, 2, 4 times zoom; any other index gives 1.
            switch (comboBoxPatternMag.SelectedIndex)
            {
                case 0:
                    this.cFviImageView1.Display.Magnification = 1;
                    break;
                case 1:
                    this.cFviImageView1.Display.Magnification = 2;
                    break;
                case 2:
                    this.cFviImageView1.Display.Magnification = 4;
                    break;
                default:
                    this.cFviImageView1.Display.Magnification = 1;
                    break;
            }
            this.cFviImageView1.Refresh();
        }
        private void button_OK_Click(object sender, EventArgs e)
        {
            // Writes the edits into the object the caller passed in, so the caller sees them
            // through its own reference.
            m_pattern_org.CopyFrom(m_pattern_temp);
            Close();
        }

        private void button_Cancel_Click(object sender, EventArgs e)
        {
            // Closes without copying, so the edits made to m_pattern_temp are dropped.
            Close();
        }
    }
}
