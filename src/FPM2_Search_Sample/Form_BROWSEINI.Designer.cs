namespace FPM2_Search_Sample
{
    partial class Form_BROWSEINI
    {
        /// <summary>
        /// 必要なデザイナ変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        internal System.Windows.Forms.Button ButtonOK;
        internal System.Windows.Forms.Button ButtonBrowse;
        internal System.Windows.Forms.TextBox TextBoxPath;
        internal System.Windows.Forms.Label Label1;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        private System.Windows.Forms.CheckBox checkBoxUseFile;
        /// <summary>
        /// 使用されているリソースに後処理を実行します。
        /// </summary>
        /// <param name="disposing">マネージ リソースを破棄する場合は true を、破棄しない場合は false を指定します。</param>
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
                this.ButtonOK = new System.Windows.Forms.Button();
                this.ButtonBrowse = new System.Windows.Forms.Button();
                this.TextBoxPath = new System.Windows.Forms.TextBox();
                this.Label1 = new System.Windows.Forms.Label();
                this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
                this.checkBoxUseFile = new System.Windows.Forms.CheckBox();
                this.SuspendLayout();
                // 
                // ButtonOK
                // 
                this.ButtonOK.Location = new System.Drawing.Point(377, 80);
                this.ButtonOK.Name = "ButtonOK";
                this.ButtonOK.Size = new System.Drawing.Size(72, 23);
                this.ButtonOK.TabIndex = 1;
                this.ButtonOK.Text = "OK";
                this.ButtonOK.UseVisualStyleBackColor = true;
                this.ButtonOK.Click += new System.EventHandler(this.ButtonOK_Click);
                // 
                // ButtonBrowse
                // 
                this.ButtonBrowse.Location = new System.Drawing.Point(377, 45);
                this.ButtonBrowse.Name = "ButtonBrowse";
                this.ButtonBrowse.Size = new System.Drawing.Size(72, 19);
                this.ButtonBrowse.TabIndex = 0;
                this.ButtonBrowse.Text = "参照";
                this.ButtonBrowse.UseVisualStyleBackColor = true;
                this.ButtonBrowse.Click += new System.EventHandler(this.ButtonBrowse_Click);
                // 
                // TextBoxPath
                // 
                this.TextBoxPath.Location = new System.Drawing.Point(14, 45);
                this.TextBoxPath.Name = "TextBoxPath";
                this.TextBoxPath.Size = new System.Drawing.Size(345, 19);
                this.TextBoxPath.TabIndex = 2;
                // 
                // Label1
                // 
                this.Label1.AutoSize = true;
                this.Label1.Location = new System.Drawing.Point(12, 18);
                this.Label1.Name = "Label1";
                this.Label1.Size = new System.Drawing.Size(303, 12);
                this.Label1.TabIndex = 3;
                this.Label1.Text = "FAST製キャプチャボードのビデオ設定ファイルを選択して下さい。";
                // 
                // checkBoxUseFile
                // 
                this.checkBoxUseFile.AutoSize = true;
                this.checkBoxUseFile.Location = new System.Drawing.Point(31, 84);
                this.checkBoxUseFile.Name = "checkBoxUseFile";
                this.checkBoxUseFile.Size = new System.Drawing.Size(190, 16);
                this.checkBoxUseFile.TabIndex = 5;
                this.checkBoxUseFile.Text = "ファイル使用(カメラ入力を行わない)";
                this.checkBoxUseFile.UseVisualStyleBackColor = true;
                this.checkBoxUseFile.CheckedChanged += new System.EventHandler(this.checkBoxUseFile_CheckedChanged);
                // 
                // Form_BROWSEINI
                // 
                this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
                this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
                this.ClientSize = new System.Drawing.Size(468, 129);
                this.Controls.Add(this.checkBoxUseFile);
                this.Controls.Add(this.ButtonOK);
                this.Controls.Add(this.ButtonBrowse);
                this.Controls.Add(this.TextBoxPath);
                this.Controls.Add(this.Label1);
                this.Name = "Form_BROWSEINI";
                this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
                this.Text = "Browse ini Configuration File";
                this.ResumeLayout(false);
                this.PerformLayout();
        }

        #endregion
    }
}
