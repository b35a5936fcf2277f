''' <summary>
''' Opens Settings from the running main window and checks that it shows the saved roots. It then
''' switches them to a second fixture tree that holds an extra user, carol, and saves. The window is
''' expected to list and load carol without a restart.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SaveSetsRootsOfRunningWindow()
        Dim saved As New LogFolders()
        Dim other As New LogFolders()
        Dim f = saved.Start()
        Try
            f.SettingsToolStripMenuItem.PerformClick()
            Dim s = UserLogViewer.My.MyProject.Forms.Settings
            Assert.True(s.Visible)
            Assert.Equal(saved.LogonRoot, s.txt_UserLogonsRoot.Text)
            Assert.Equal(saved.LogoffRoot, s.txt_UserLogoffsRoot.Text)

            LogFolders.Write(other.LogonRoot, "carol", LogFolders.Line("PC07", -1, 9))
            s.txt_UserLogonsRoot.Text = other.LogonRoot
            s.txt_UserLogoffsRoot.Text = other.LogoffRoot
            s.btn_Save.PerformClick()
            Assert.True(s.IsDisposed)
            Assert.Equal(other.LogoffRoot, UserLogViewer.My.Settings.UserLogoffsRoot)

            ' The other tree also holds alice and bob, so only carol shows that the new root is in
            ' use.
            f.btn_RefreshCombo.PerformClick()
            Assert.Equal({"alice", "bob", "carol"}, f.cmb_Usernames.Items.Cast(Of String)().ToArray())
            f.cmb_Usernames.SelectedItem = "carol"
            Assert.Equal({"PC07"}, LogFolders.Column(f, "Workstation"))
        Finally
            f.Dispose()
            Directory.Delete(saved.Root, True)
            Directory.Delete(other.Root, True)
        End Try
    End Sub
End Class
