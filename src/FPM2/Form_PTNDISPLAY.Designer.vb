Namespace FPM2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_PTNDISPLAY
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_PTNDISPLAY))
        Me.comboBoxCursorSize = New System.Windows.Forms.ComboBox()
        Me.comboBoxPatternMag = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.radioButtonModeEraser = New System.Windows.Forms.RadioButton()
        Me.radioButtonModePen = New System.Windows.Forms.RadioButton()
        Me.groupBoxKindMask = New System.Windows.Forms.GroupBox()
        Me.radioButtonModeMask = New System.Windows.Forms.RadioButton()
        Me.radioButtonModeEssential = New System.Windows.Forms.RadioButton()
        Me.groupBoxPenForm = New System.Windows.Forms.GroupBox()
        Me.button_Cancel = New System.Windows.Forms.Button()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.button_OK = New System.Windows.Forms.Button()
        Me.checkBoxPtnEdgeDisplay = New System.Windows.Forms.CheckBox()
        Me.CFviImageView1 = New FVIL.Forms.CFviImageView()
        Me.groupBoxKindMask.SuspendLayout()
        Me.groupBoxPenForm.SuspendLayout()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'comboBoxCursorSize
        '
        Me.comboBoxCursorSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxCursorSize.FormattingEnabled = True
        Me.comboBoxCursorSize.Location = New System.Drawing.Point(15, 67)
        Me.comboBoxCursorSize.Name = "comboBoxCursorSize"
        Me.comboBoxCursorSize.Size = New System.Drawing.Size(70, 20)
        Me.comboBoxCursorSize.TabIndex = 2
        '
        'comboBoxPatternMag
        '
        Me.comboBoxPatternMag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxPatternMag.FormattingEnabled = True
        Me.comboBoxPatternMag.Location = New System.Drawing.Point(12, 62)
        Me.comboBoxPatternMag.Name = "comboBoxPatternMag"
        Me.comboBoxPatternMag.Size = New System.Drawing.Size(90, 20)
        Me.comboBoxPatternMag.TabIndex = 6
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(10, 43)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(80, 12)
        Me.label1.TabIndex = 5
        Me.label1.Text = "パタン表示倍率"
        '
        'radioButtonModeEraser
        '
        Me.radioButtonModeEraser.AutoSize = True
        Me.radioButtonModeEraser.Location = New System.Drawing.Point(15, 45)
        Me.radioButtonModeEraser.Name = "radioButtonModeEraser"
        Me.radioButtonModeEraser.Size = New System.Drawing.Size(63, 16)
        Me.radioButtonModeEraser.TabIndex = 1
        Me.radioButtonModeEraser.Text = "消しゴム"
        Me.radioButtonModeEraser.UseVisualStyleBackColor = True
        '
        'radioButtonModePen
        '
        Me.radioButtonModePen.AutoSize = True
        Me.radioButtonModePen.Checked = True
        Me.radioButtonModePen.Location = New System.Drawing.Point(15, 23)
        Me.radioButtonModePen.Name = "radioButtonModePen"
        Me.radioButtonModePen.Size = New System.Drawing.Size(42, 16)
        Me.radioButtonModePen.TabIndex = 0
        Me.radioButtonModePen.TabStop = True
        Me.radioButtonModePen.Text = "ペン"
        Me.radioButtonModePen.UseVisualStyleBackColor = True
        '
        'groupBoxKindMask
        '
        Me.groupBoxKindMask.Controls.Add(Me.radioButtonModeMask)
        Me.groupBoxKindMask.Controls.Add(Me.radioButtonModeEssential)
        Me.groupBoxKindMask.Location = New System.Drawing.Point(12, 205)
        Me.groupBoxKindMask.Name = "groupBoxKindMask"
        Me.groupBoxKindMask.Size = New System.Drawing.Size(102, 77)
        Me.groupBoxKindMask.TabIndex = 7
        Me.groupBoxKindMask.TabStop = False
        Me.groupBoxKindMask.Text = "マスク設定"
        Me.groupBoxKindMask.Visible = False
        '
        'radioButtonModeMask
        '
        Me.radioButtonModeMask.AutoSize = True
        Me.radioButtonModeMask.Checked = True
        Me.radioButtonModeMask.Location = New System.Drawing.Point(15, 24)
        Me.radioButtonModeMask.Name = "radioButtonModeMask"
        Me.radioButtonModeMask.Size = New System.Drawing.Size(49, 16)
        Me.radioButtonModeMask.TabIndex = 1
        Me.radioButtonModeMask.TabStop = True
        Me.radioButtonModeMask.Text = "マスク"
        Me.radioButtonModeMask.UseVisualStyleBackColor = True
        '
        'radioButtonModeEssential
        '
        Me.radioButtonModeEssential.AutoSize = True
        Me.radioButtonModeEssential.Location = New System.Drawing.Point(15, 46)
        Me.radioButtonModeEssential.Name = "radioButtonModeEssential"
        Me.radioButtonModeEssential.Size = New System.Drawing.Size(83, 16)
        Me.radioButtonModeEssential.TabIndex = 0
        Me.radioButtonModeEssential.Text = "不可欠領域"
        Me.radioButtonModeEssential.UseVisualStyleBackColor = True
        '
        'groupBoxPenForm
        '
        Me.groupBoxPenForm.Controls.Add(Me.comboBoxCursorSize)
        Me.groupBoxPenForm.Controls.Add(Me.radioButtonModeEraser)
        Me.groupBoxPenForm.Controls.Add(Me.radioButtonModePen)
        Me.groupBoxPenForm.Location = New System.Drawing.Point(12, 97)
        Me.groupBoxPenForm.Name = "groupBoxPenForm"
        Me.groupBoxPenForm.Size = New System.Drawing.Size(102, 95)
        Me.groupBoxPenForm.TabIndex = 4
        Me.groupBoxPenForm.TabStop = False
        Me.groupBoxPenForm.Text = "ペン形状"
        '
        'button_Cancel
        '
        Me.button_Cancel.Location = New System.Drawing.Point(22, 353)
        Me.button_Cancel.Name = "button_Cancel"
        Me.button_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.button_Cancel.TabIndex = 3
        Me.button_Cancel.Text = "Cancel"
        Me.button_Cancel.UseVisualStyleBackColor = True
        '
        'splitContainer1
        '
        Me.splitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splitContainer1.Location = New System.Drawing.Point(1, 1)
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.groupBoxKindMask)
        Me.splitContainer1.Panel1.Controls.Add(Me.comboBoxPatternMag)
        Me.splitContainer1.Panel1.Controls.Add(Me.label1)
        Me.splitContainer1.Panel1.Controls.Add(Me.groupBoxPenForm)
        Me.splitContainer1.Panel1.Controls.Add(Me.button_Cancel)
        Me.splitContainer1.Panel1.Controls.Add(Me.button_OK)
        Me.splitContainer1.Panel1.Controls.Add(Me.checkBoxPtnEdgeDisplay)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.CFviImageView1)
        Me.splitContainer1.Size = New System.Drawing.Size(515, 386)
        Me.splitContainer1.SplitterDistance = 125
        Me.splitContainer1.TabIndex = 3
        '
        'button_OK
        '
        Me.button_OK.Location = New System.Drawing.Point(22, 319)
        Me.button_OK.Name = "button_OK"
        Me.button_OK.Size = New System.Drawing.Size(75, 23)
        Me.button_OK.TabIndex = 2
        Me.button_OK.Text = "OK"
        Me.button_OK.UseVisualStyleBackColor = True
        Me.button_OK.Visible = False
        '
        'checkBoxPtnEdgeDisplay
        '
        Me.checkBoxPtnEdgeDisplay.AutoSize = True
        Me.checkBoxPtnEdgeDisplay.Location = New System.Drawing.Point(12, 12)
        Me.checkBoxPtnEdgeDisplay.Name = "checkBoxPtnEdgeDisplay"
        Me.checkBoxPtnEdgeDisplay.Size = New System.Drawing.Size(74, 16)
        Me.checkBoxPtnEdgeDisplay.TabIndex = 1
        Me.checkBoxPtnEdgeDisplay.Text = "エッジ表示"
        Me.checkBoxPtnEdgeDisplay.UseVisualStyleBackColor = True
        '
        'CFviImageView1
        '
        Me.CFviImageView1.Display = CType(resources.GetObject("CFviImageView1.Display"), FVIL.GDI.CFviDisplay)
        Me.CFviImageView1.Location = New System.Drawing.Point(5, 0)
        Me.CFviImageView1.Name = "CFviImageView1"
        Me.CFviImageView1.Size = New System.Drawing.Size(381, 386)
        Me.CFviImageView1.TabIndex = 0
        '
        'Form_PTNDISPLAY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 388)
        Me.Controls.Add(Me.splitContainer1)
        Me.Name = "Form_PTNDISPLAY"
        Me.Text = "Form_PTNDISPLAY"
        Me.groupBoxKindMask.ResumeLayout(False)
        Me.groupBoxKindMask.PerformLayout()
        Me.groupBoxPenForm.ResumeLayout(False)
        Me.groupBoxPenForm.PerformLayout()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel1.PerformLayout()
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents comboBoxCursorSize As ComboBox
    Private WithEvents comboBoxPatternMag As ComboBox
    Private WithEvents label1 As Label
    Private WithEvents radioButtonModeEraser As RadioButton
    Private WithEvents radioButtonModePen As RadioButton
    Private WithEvents groupBoxKindMask As GroupBox
    Private WithEvents radioButtonModeMask As RadioButton
    Private WithEvents radioButtonModeEssential As RadioButton
    Private WithEvents groupBoxPenForm As GroupBox
    Private WithEvents button_Cancel As Button
    Private WithEvents splitContainer1 As SplitContainer
    Private WithEvents button_OK As Button
    Private WithEvents checkBoxPtnEdgeDisplay As CheckBox
    Friend WithEvents CFviImageView1 As FVIL.Forms.CFviImageView
End Class
End Namespace
