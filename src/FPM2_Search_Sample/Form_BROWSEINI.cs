using System;
using System.Windows.Forms;

namespace FPM2_Search_Sample
{
    /// <summary>
    /// フォームクラス(Iniファイル指定)
    /// </summary>
    public partial class Form_BROWSEINI : Form
    {
#region フィールドメンバ
        /// <summary>iniファイルパス</summary> 
        public string strIniFilePath;
        /// <summary>ファイル使用フラグ</summary>   
        public bool UseFileFlg;
#endregion
#region メソッドメンバ
        /// <summary>
        /// コンストラクタ
        /// </summary>
        public Form_BROWSEINI()
        {
            //初期化
            InitializeComponent();
        }
#endregion
#region イベントメンバ
        /// <summary>
        /// OKボタンが押された。
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonOK_Click(object sender, EventArgs e)
        {
            // iniファイルパスを一時格納
            strIniFilePath = this.TextBoxPath.Text;
            // パスが記入or
            if (this.strIniFilePath.Length > 0 || this.checkBoxUseFile.Checked)
            {
                // フォーム終了
                this.DialogResult = DialogResult.OK;
                // OK needs a non-empty path or the file-use box ticked. With the box ticked, an
                // empty path is accepted. strIniFilePath was already assigned above, so it holds
                // the text box contents even when this check fails.
                this.Close();
            }
            else
            {
                // The path is empty and the box is unticked, so the dialog stays open for another
                // try.
                MessageBox.Show(string.Format("カメラ設定ファイルを選択してください。"),
                    "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
        }
        /// <summary>
        /// Browseボタンが押された。
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonBrowse_Click(object sender, EventArgs e)
        {
            // iniファイルのみ開く
            openFileDialog1.Filter = "iniファイル(*.ini;)|*.ini;";
            openFileDialog1.DefaultExt = "*.INI";
            // 開くダイアログを生成
            DialogResult result = this.openFileDialog1.ShowDialog();
            // ファイル群のlengthが0より大きい場合
            if (result == DialogResult.OK && this.openFileDialog1.FileNames.Length >0)
            {
                // The text box is only overwritten when a file was opened; Cancel leaves it as typed.
                this.TextBoxPath.Text = this.openFileDialog1.FileName;
            }
        }
        
        /// <summary>
        /// ファイル使用をクリックした場合
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void checkBoxUseFile_CheckedChanged(object sender, EventArgs e)
        {
            // checkFlgがtrueのとき
            if (this.checkBoxUseFile.Checked)
            {
                // ファイル使用フラグがtrue
                this.UseFileFlg = true;
                // iniバスIFのbrowseボタンをdisable
                this.ButtonBrowse.Enabled = false;

            }
            else
            {
                // ファイル使用フラグがfalse
                this.UseFileFlg = false;
                // iniバスIFのbrowseボタンをenable
                this.ButtonBrowse.Enabled = true;
            }
        }
#endregion
    }
}
