Public Class frmRules

#Region "イベント"

    ''' <summary>
    ''' LoadRules writes each rule into the last row, so the grids offer no new row while it fills
    ''' them; afterwards the user may add rows, which SaveRules leaves out.
    ''' </summary>
    Private Sub frmRules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strMsg As String = ""

        dgvSystemLog.AllowUserToAddRows = False
        dgvSecurityLog.AllowUserToAddRows = False
        dgvApplicationLog.AllowUserToAddRows = False
        dgvService.AllowUserToAddRows = False

        ' LoadRules shows its own message when the rule file can't be read.
        Call ClearRules(dgvSystemLog, dgvSecurityLog, dgvApplicationLog, dgvService)
        Call LoadRules(My.Application.Info.DirectoryPath & "\" & My.Settings.RULEFILE, strMsg, dgvSystemLog, dgvSecurityLog, dgvApplicationLog, dgvService)

        dgvSystemLog.AllowUserToAddRows = True
        dgvSecurityLog.AllowUserToAddRows = True
        dgvApplicationLog.AllowUserToAddRows = True
        dgvService.AllowUserToAddRows = True

    End Sub

    ''' <summary>
    ''' Closes without writing anything, so the rule file stays as it was.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'ルールをファイルに保存
        Call SaveRules(My.Application.Info.DirectoryPath & "\" & My.Settings.RULEFILE, "", dgvSystemLog, dgvSecurityLog, dgvApplicationLog, dgvService)

        '終了
        Me.Close()

    End Sub

#End Region

End Class
