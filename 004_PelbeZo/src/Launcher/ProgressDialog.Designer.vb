Namespace PelbeZo
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class ProgressDialog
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

        'Windows フォーム デザイナで必要です。
        Private components As System.ComponentModel.IContainer

        Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
        Friend WithEvents LabelDataSize As System.Windows.Forms.Label
        Friend WithEvents LabelName As System.Windows.Forms.Label
        Public WithEvents cancelAsyncButton As System.Windows.Forms.Button
        Friend WithEvents MessageLabel As System.Windows.Forms.Label
        Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar

        'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker
            Me.LabelDataSize = New System.Windows.Forms.Label
            Me.LabelName = New System.Windows.Forms.Label
            Me.CancelAsyncButton = New System.Windows.Forms.Button
            Me.MessageLabel = New System.Windows.Forms.Label
            Me.ProgressBar = New System.Windows.Forms.ProgressBar
            Me.SuspendLayout()
            '
            'LabelDataSize
            '
            Me.LabelDataSize.AutoSize = True
            Me.LabelDataSize.Location = New System.Drawing.Point(151, 49)
            Me.LabelDataSize.Name = "LabelDataSize"
            Me.LabelDataSize.Size = New System.Drawing.Size(29, 12)
            Me.LabelDataSize.TabIndex = 13
            Me.LabelDataSize.Text = "容量"
            '
            'LabelName
            '
            Me.LabelName.AutoSize = True
            Me.LabelName.Location = New System.Drawing.Point(19, 23)
            Me.LabelName.Name = "LabelName"
            Me.LabelName.Size = New System.Drawing.Size(29, 12)
            Me.LabelName.TabIndex = 12
            Me.LabelName.Text = "名称"
            '
            'CancelAsyncButton
            '
            Me.CancelAsyncButton.Location = New System.Drawing.Point(256, 113)
            Me.CancelAsyncButton.Name = "cancelAsyncButton"
            Me.CancelAsyncButton.Size = New System.Drawing.Size(96, 23)
            Me.CancelAsyncButton.TabIndex = 11
            Me.CancelAsyncButton.Text = "キャンセル"
            Me.CancelAsyncButton.UseVisualStyleBackColor = True
            '
            'MessageLabel
            '
            Me.MessageLabel.AutoSize = True
            Me.MessageLabel.Location = New System.Drawing.Point(19, 49)
            Me.MessageLabel.Name = "messageLabel"
            Me.MessageLabel.Size = New System.Drawing.Size(29, 12)
            Me.MessageLabel.TabIndex = 10
            Me.MessageLabel.Text = "進捗"
            '
            'ProgressBar
            '
            Me.ProgressBar.Location = New System.Drawing.Point(15, 74)
            Me.ProgressBar.Name = "ProgressBar"
            Me.ProgressBar.Size = New System.Drawing.Size(337, 23)
            Me.ProgressBar.TabIndex = 9
            '
            'ProgressDialog
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(366, 154)
            Me.ControlBox = False
            Me.Controls.Add(Me.LabelDataSize)
            Me.Controls.Add(Me.LabelName)
            Me.Controls.Add(Me.CancelAsyncButton)
            Me.Controls.Add(Me.MessageLabel)
            Me.Controls.Add(Me.ProgressBar)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "ProgressDialog"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "ProgressDialog"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    End Class
End Namespace
