Public Class Settings

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_UserLogonsRoot.Text = My.Settings.UserLogonsRoot
        txt_UserLogoffsRoot.Text = My.Settings.UserLogoffsRoot
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' The running main window takes the roots at once; they are written to disk by Menu > Exit.
        My.Settings.UserLogonsRoot = txt_UserLogonsRoot.Text
        My.Settings.UserLogoffsRoot = txt_UserLogoffsRoot.Text
        Form1.UserLogonRoot = txt_UserLogonsRoot.Text
        Form1.UserLogoffRoot = txt_UserLogoffsRoot.Text
        Me.Close()
    End Sub
End Class
