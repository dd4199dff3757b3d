Namespace Launcher
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfirmForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfirmForm))
        Me.CheckBoxPcRun = New System.Windows.Forms.CheckBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.InstructionLabel = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxPcRun
        '
        Me.CheckBoxPcRun.AutoSize = True
        Me.CheckBoxPcRun.BackColor = System.Drawing.Color.AliceBlue
        Me.CheckBoxPcRun.Location = New System.Drawing.Point(87, 153)
        Me.CheckBoxPcRun.Name = "CheckBoxPCRun"
        Me.CheckBoxPcRun.Size = New System.Drawing.Size(269, 16)
        Me.CheckBoxPcRun.TabIndex = 21
        Me.CheckBoxPcRun.Text = "コンピュータの起動時に最新バージョンのチェックをする"
        Me.CheckBoxPcRun.UseVisualStyleBackColor = False
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(86, 57)
        Me.NoteLabel.Name = "Label3"
        Me.NoteLabel.Size = New System.Drawing.Size(425, 12)
        Me.NoteLabel.TabIndex = 20
        Me.NoteLabel.Text = "「キャンセル」ボタンをクリックした場合は、最新版へアップデートせずにシステムを終了します。"
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(368, 149)
        Me.CancelButton.Name = "ButtonCancel"
        Me.CancelButton.Size = New System.Drawing.Size(135, 23)
        Me.CancelButton.TabIndex = 19
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(368, 117)
        Me.UpdateButton.Name = "ButtonSysUpdate"
        Me.UpdateButton.Size = New System.Drawing.Size(135, 23)
        Me.UpdateButton.TabIndex = 18
        Me.UpdateButton.Text = "実行"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'InstructionLabel
        '
        Me.InstructionLabel.AutoSize = True
        Me.InstructionLabel.Location = New System.Drawing.Point(85, 36)
        Me.InstructionLabel.Name = "Label2"
        Me.InstructionLabel.Size = New System.Drawing.Size(208, 12)
        Me.InstructionLabel.TabIndex = 17
        Me.InstructionLabel.Text = "「実行」ボタンをクリックして実行してください。"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(85, 16)
        Me.MessageLabel.Name = "Label1"
        Me.MessageLabel.Size = New System.Drawing.Size(280, 12)
        Me.MessageLabel.TabIndex = 16
        Me.MessageLabel.Text = "RIKコンシェルシステムの最新のバージョンが利用可能です。"
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.BackColor = System.Drawing.Color.AliceBlue
        Me.BannerPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BannerPictureBox.Location = New System.Drawing.Point(-1, 100)
        Me.BannerPictureBox.Name = "PictureBox2"
        Me.BannerPictureBox.Size = New System.Drawing.Size(537, 87)
        Me.BannerPictureBox.TabIndex = 22
        Me.BannerPictureBox.TabStop = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(12, 10)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(60, 60)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 23
        Me.LogoPictureBox.TabStop = False
        '
        'ConfirmForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(536, 185)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.CheckBoxPcRun)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.InstructionLabel)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.BannerPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfirm"
        Me.Text = "RIKコンシェル"
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxPcRun As System.Windows.Forms.CheckBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents InstructionLabel As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
End Class
End Namespace
