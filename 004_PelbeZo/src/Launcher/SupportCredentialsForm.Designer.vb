Namespace Launcher
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupportCredentialsForm
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UserPasswordBox = New System.Windows.Forms.TextBox()
        Me.UserIdBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.IdLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'UserPasswordBox
        '
        Me.UserPasswordBox.Location = New System.Drawing.Point(92, 50)
        Me.UserPasswordBox.Name = "TextBoxUserPW"
        Me.UserPasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.UserPasswordBox.Size = New System.Drawing.Size(242, 19)
        Me.UserPasswordBox.TabIndex = 7
        '
        'UserIdBox
        '
        Me.UserIdBox.Location = New System.Drawing.Point(92, 16)
        Me.UserIdBox.Name = "TextBoxUserID"
        Me.UserIdBox.Size = New System.Drawing.Size(242, 19)
        Me.UserIdBox.TabIndex = 6
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(20, 53)
        Me.PasswordLabel.Name = "Label6"
        Me.PasswordLabel.Size = New System.Drawing.Size(52, 12)
        Me.PasswordLabel.TabIndex = 5
        Me.PasswordLabel.Text = "パスワード"
        '
        'IdLabel
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(20, 20)
        Me.IdLabel.Name = "Label5"
        Me.IdLabel.Size = New System.Drawing.Size(40, 12)
        Me.IdLabel.TabIndex = 4
        Me.IdLabel.Text = "保守ID"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(244, 88)
        Me.CancelButton.Name = "ButtonCancel"
        Me.CancelButton.Size = New System.Drawing.Size(90, 23)
        Me.CancelButton.TabIndex = 9
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(130, 88)
        Me.OkButton.Name = "ButtonOK"
        Me.OkButton.Size = New System.Drawing.Size(90, 23)
        Me.OkButton.TabIndex = 8
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'FormSupportIdPw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 126)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.UserPasswordBox)
        Me.Controls.Add(Me.UserIdBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.IdLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSupportIdPw"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保守IDとパスワードの設定"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents UserIdBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
End Namespace
