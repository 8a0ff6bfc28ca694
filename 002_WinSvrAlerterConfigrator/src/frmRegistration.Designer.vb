<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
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
        Me.lblRegistrationName = New System.Windows.Forms.Label
        Me.txtRegistrationName = New System.Windows.Forms.TextBox
        Me.lblRegistrationPassword = New System.Windows.Forms.Label
        Me.txtRegistrationPassword = New System.Windows.Forms.TextBox
        Me.btnRegistration = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblRegistrationName
        '
        Me.lblRegistrationName.AutoSize = True
        Me.lblRegistrationName.Location = New System.Drawing.Point(12, 15)
        Me.lblRegistrationName.Name = "lblRegistrationName"
        Me.lblRegistrationName.Size = New System.Drawing.Size(41, 12)
        Me.lblRegistrationName.TabIndex = 10
        Me.lblRegistrationName.Text = "登録名"
        '
        'txtRegistrationName
        '
        Me.txtRegistrationName.Location = New System.Drawing.Point(75, 12)
        Me.txtRegistrationName.Name = "txtRegistrationName"
        Me.txtRegistrationName.Size = New System.Drawing.Size(230, 19)
        Me.txtRegistrationName.TabIndex = 0
        '
        'lblRegistrationPassword
        '
        Me.lblRegistrationPassword.AutoSize = True
        Me.lblRegistrationPassword.Location = New System.Drawing.Point(12, 40)
        Me.lblRegistrationPassword.Name = "lblRegistrationPassword"
        Me.lblRegistrationPassword.Size = New System.Drawing.Size(53, 12)
        Me.lblRegistrationPassword.TabIndex = 11
        Me.lblRegistrationPassword.Text = "登録キー"
        '
        'txtRegistrationPassword
        '
        Me.txtRegistrationPassword.Location = New System.Drawing.Point(75, 37)
        Me.txtRegistrationPassword.Name = "txtRegistrationPassword"
        Me.txtRegistrationPassword.Size = New System.Drawing.Size(230, 19)
        Me.txtRegistrationPassword.TabIndex = 1
        '
        'btnRegistration
        '
        Me.btnRegistration.Location = New System.Drawing.Point(137, 70)
        Me.btnRegistration.Name = "btnRegistration"
        Me.btnRegistration.Size = New System.Drawing.Size(81, 23)
        Me.btnRegistration.TabIndex = 2
        Me.btnRegistration.Text = "登録(&R)"
        Me.btnRegistration.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(224, 70)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 105)
        Me.Controls.Add(Me.lblRegistrationName)
        Me.Controls.Add(Me.txtRegistrationName)
        Me.Controls.Add(Me.lblRegistrationPassword)
        Me.Controls.Add(Me.txtRegistrationPassword)
        Me.Controls.Add(Me.btnRegistration)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ユーザー登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRegistrationName As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationName As System.Windows.Forms.TextBox
    Friend WithEvents lblRegistrationPassword As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnRegistration As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
