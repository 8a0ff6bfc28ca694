<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAplSettings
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
        Me.components = New System.ComponentModel.Container
        Me.grpMail = New System.Windows.Forms.GroupBox
        Me.chkSsl = New System.Windows.Forms.CheckBox
        Me.txtSmtpPassword = New System.Windows.Forms.TextBox
        Me.txtSmtpAccountID = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblAccountID = New System.Windows.Forms.Label
        Me.txtSmtpPort = New System.Windows.Forms.TextBox
        Me.txtSmtpServer = New System.Windows.Forms.TextBox
        Me.chkCredential = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMailFrom = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMailTo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMailTitle = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtInterval = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpMail.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMail
        '
        Me.grpMail.Controls.Add(Me.chkSsl)
        Me.grpMail.Controls.Add(Me.txtSmtpPassword)
        Me.grpMail.Controls.Add(Me.txtSmtpAccountID)
        Me.grpMail.Controls.Add(Me.lblPassword)
        Me.grpMail.Controls.Add(Me.lblAccountID)
        Me.grpMail.Controls.Add(Me.txtSmtpPort)
        Me.grpMail.Controls.Add(Me.txtSmtpServer)
        Me.grpMail.Controls.Add(Me.chkCredential)
        Me.grpMail.Controls.Add(Me.Label5)
        Me.grpMail.Controls.Add(Me.Label1)
        Me.grpMail.Controls.Add(Me.txtMailFrom)
        Me.grpMail.Controls.Add(Me.Label4)
        Me.grpMail.Controls.Add(Me.txtMailTo)
        Me.grpMail.Controls.Add(Me.Label2)
        Me.grpMail.Controls.Add(Me.txtMailTitle)
        Me.grpMail.Controls.Add(Me.Label3)
        Me.grpMail.Location = New System.Drawing.Point(12, 56)
        Me.grpMail.Name = "grpMail"
        Me.grpMail.Size = New System.Drawing.Size(311, 219)
        Me.grpMail.TabIndex = 1
        Me.grpMail.TabStop = False
        Me.grpMail.Text = "メール設定"
        '
        'chkSsl
        '
        Me.chkSsl.AutoSize = True
        Me.chkSsl.Location = New System.Drawing.Point(6, 129)
        Me.chkSsl.Name = "chkSsl"
        Me.chkSsl.Size = New System.Drawing.Size(227, 16)
        Me.chkSsl.TabIndex = 5
        Me.chkSsl.Text = "セキュリティで保護された接続（SSL）が必要"
        Me.chkSsl.UseVisualStyleBackColor = True
        '
        'txtSmtpPassword
        '
        Me.txtSmtpPassword.Location = New System.Drawing.Point(87, 189)
        Me.txtSmtpPassword.Name = "txtSmtpPassword"
        Me.txtSmtpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSmtpPassword.Size = New System.Drawing.Size(218, 19)
        Me.txtSmtpPassword.TabIndex = 8
        '
        'txtSmtpAccountID
        '
        Me.txtSmtpAccountID.Location = New System.Drawing.Point(87, 167)
        Me.txtSmtpAccountID.Name = "txtSmtpAccountID"
        Me.txtSmtpAccountID.Size = New System.Drawing.Size(218, 19)
        Me.txtSmtpAccountID.TabIndex = 7
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(20, 192)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(52, 12)
        Me.lblPassword.TabIndex = 52
        Me.lblPassword.Text = "パスワード"
        '
        'lblAccountID
        '
        Me.lblAccountID.AutoSize = True
        Me.lblAccountID.Location = New System.Drawing.Point(20, 170)
        Me.lblAccountID.Name = "lblAccountID"
        Me.lblAccountID.Size = New System.Drawing.Size(61, 12)
        Me.lblAccountID.TabIndex = 51
        Me.lblAccountID.Text = "アカウント名"
        '
        'txtSmtpPort
        '
        Me.txtSmtpPort.Location = New System.Drawing.Point(87, 104)
        Me.txtSmtpPort.Name = "txtSmtpPort"
        Me.txtSmtpPort.Size = New System.Drawing.Size(56, 19)
        Me.txtSmtpPort.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtSmtpPort, "SMTPサーバのポート番号を指定します")
        '
        'txtSmtpServer
        '
        Me.txtSmtpServer.Location = New System.Drawing.Point(87, 82)
        Me.txtSmtpServer.Name = "txtSmtpServer"
        Me.txtSmtpServer.Size = New System.Drawing.Size(218, 19)
        Me.txtSmtpServer.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtSmtpServer, "SMTPサーバ名 or SMTPサーバIPアドレスを指定します")
        '
        'chkCredential
        '
        Me.chkCredential.AutoSize = True
        Me.chkCredential.Location = New System.Drawing.Point(6, 151)
        Me.chkCredential.Name = "chkCredential"
        Me.chkCredential.Size = New System.Drawing.Size(112, 16)
        Me.chkCredential.TabIndex = 6
        Me.chkCredential.Text = "SMTP認証が必要"
        Me.chkCredential.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 12)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "ポート"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 12)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "SMTPサーバー"
        '
        'txtMailFrom
        '
        Me.txtMailFrom.Location = New System.Drawing.Point(87, 60)
        Me.txtMailFrom.Name = "txtMailFrom"
        Me.txtMailFrom.Size = New System.Drawing.Size(218, 19)
        Me.txtMailFrom.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtMailFrom, "送信者メールアドレスを指定します")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "送信元"
        '
        'txtMailTo
        '
        Me.txtMailTo.Location = New System.Drawing.Point(87, 37)
        Me.txtMailTo.Name = "txtMailTo"
        Me.txtMailTo.Size = New System.Drawing.Size(218, 19)
        Me.txtMailTo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtMailTo, "宛先メールアドレスを指定します。複数の宛先を指定する場合はセミコロン（;）で区切ります。")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "宛先"
        Me.ToolTip1.SetToolTip(Me.Label2, "宛先メールアドレスを指定します。複数の宛先を指定する場合はセミコロン（;）で区切ります。")
        '
        'txtMailTitle
        '
        Me.txtMailTitle.Location = New System.Drawing.Point(87, 15)
        Me.txtMailTitle.Name = "txtMailTitle"
        Me.txtMailTitle.Size = New System.Drawing.Size(218, 19)
        Me.txtMailTitle.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtMailTitle, "メールの件名を指定します")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 12)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "タイトル"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(149, 290)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "保存(&S)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(236, 290)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grpSetting
        '
        Me.grpSetting.Controls.Add(Me.Label8)
        Me.grpSetting.Controls.Add(Me.txtInterval)
        Me.grpSetting.Controls.Add(Me.Label6)
        Me.grpSetting.Location = New System.Drawing.Point(12, 12)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(311, 38)
        Me.grpSetting.TabIndex = 0
        Me.grpSetting.TabStop = False
        Me.grpSetting.Text = "監視設定"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(149, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(161, 12)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "分　（2分～1440分が指定可能）"
        '
        'txtInterval
        '
        Me.txtInterval.Location = New System.Drawing.Point(87, 12)
        Me.txtInterval.Name = "txtInterval"
        Me.txtInterval.Size = New System.Drawing.Size(56, 19)
        Me.txtInterval.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "監視間隔"
        '
        'frmAplSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(335, 330)
        Me.Controls.Add(Me.grpSetting)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grpMail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAplSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アプリケーション設定"
        Me.grpMail.ResumeLayout(False)
        Me.grpMail.PerformLayout()
        Me.grpSetting.ResumeLayout(False)
        Me.grpSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMail As System.Windows.Forms.GroupBox
    Friend WithEvents txtMailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMailTo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMailTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSmtpPort As System.Windows.Forms.TextBox
    Friend WithEvents txtSmtpServer As System.Windows.Forms.TextBox
    Friend WithEvents chkCredential As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtSmtpPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtSmtpAccountID As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblAccountID As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkSsl As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
