''' <summary>
''' Fills the about box's two labels from the assembly's title and version when it loads, and closes
''' the box when OK is pressed.
''' </summary>
Public Class frmAbout

#Region "イベント"

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

#End Region

End Class
