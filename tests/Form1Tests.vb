<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time, as the assembly attribute sets, because each shares My.Settings and the
''' default Form1 instance; xUnit builds a new instance per test, so each test gets fresh temp
''' folders and a shown window.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Must stay above f, because field initializers run in order and Start reads the roots made
    ''' here.
    ''' </summary>
    Private ReadOnly logs As New LogFolders()
    Private ReadOnly f As UserLogViewer.Form1 = logs.Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        Directory.Delete(logs.Root, True)
    End Sub

    <Fact>
    Public Sub StartListsUsersSortedWithoutOld()
        ' _OLD sits beside alice and bob under the logon root but is expected to be left out of
        ' the sorted list and the count.
        Assert.Equal({"alice", "bob"}, f.cmb_Usernames.Items.Cast(Of String)().ToArray())
        Assert.Equal("2", f.lbl_count.Text)
    End Sub

    <Fact>
    Public Sub RefreshUserListShowsNewFolder()
        Directory.CreateDirectory(Path.Combine(logs.LogonRoot, "aaron"))
        f.btn_RefreshCombo.PerformClick()
        Assert.Equal({"aaron", "alice", "bob"}, f.cmb_Usernames.Items.Cast(Of String)().ToArray())
        Assert.Equal("3", f.lbl_count.Text)
        ' With the logon root blank, the refresh is expected to leave the count at 3.
        f.UserLogonRoot = ""
        f.btn_RefreshCombo.PerformClick()
        Assert.Equal("3", f.lbl_count.Text)
    End Sub

    <Fact>
    Public Sub LoadUserFillsGridCountsAndWorkstations()
        ' A blank logon line and a logoff line with no comma or date are expected to add no rows,
        ' so the grid keeps alice's three lines, with logons before logoffs.
        LogFolders.Write(logs.LogonRoot, "alice", "")
        LogFolders.Write(logs.LogoffRoot, "alice", "PC09")
        f.cmb_Usernames.SelectedItem = "alice"
        Assert.Equal({"alice", "alice", "alice"}, LogFolders.Column(f, "Username"))
        Assert.Equal({"Logon", "Logon", "Logout"}, LogFolders.Column(f, "Type"))
        Assert.Equal({"PC01", "PC02", "PC01"}, LogFolders.Column(f, "Workstation"))
        Assert.True(f.dgv_Users.Columns("DateTime").Width > TextRenderer.MeasureText(LogFolders.Column(f, "DateTime")(0), f.dgv_Users.DefaultCellStyle.Font).Width)
        Assert.Equal("2", f.label_Logons.Text)
        Assert.Equal("1", f.label_Logoffs.Text)
        ' Workstations come from both files, once each, after All Systems.
        Assert.Equal({"All Systems", "PC01", "PC02"}, f.cmb_Workstations.Items.Cast(Of String)().ToArray())
        Assert.Equal(File.GetLastWriteTime(LogFolders.LogFile(logs.LogonRoot, "alice")).ToString(), f.label_LoadedUserInfoAt.Text)
    End Sub

    <Fact>
    Public Sub SecondUserReplacesFirst()
        f.cmb_Usernames.SelectedItem = "alice"
        f.cmb_Usernames.SelectedItem = "bob"
        ' Alice's rows are replaced, not kept, and bob's missing logoff file gives zero logoffs.
        Assert.Equal({"bob"}, LogFolders.Column(f, "Username"))
        Assert.Equal({"Logon"}, LogFolders.Column(f, "Type"))
        Assert.Equal("1", f.label_Logons.Text)
        Assert.Equal("0", f.label_Logoffs.Text)
        Assert.Equal({"All Systems", "PC03"}, f.cmb_Workstations.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Public Sub RefreshSelectedUserShowsAppendedLine()
        f.cmb_Usernames.SelectedItem = "alice"
        LogFolders.Write(logs.LogoffRoot, "alice", LogFolders.Line("PC02", -1, 17))
        f.btn_RefeshSearch.PerformClick()
        Assert.Equal({"Logon", "Logon", "Logout", "Logout"}, LogFolders.Column(f, "Type"))
    End Sub

    <Fact>
    Public Sub TypeButtonsFilterLogonsAndLogouts()
        f.cmb_Usernames.SelectedItem = "alice"
        f.btn_HideLogoffs.PerformClick()
        Assert.Equal({"Logon", "Logon"}, LogFolders.Column(f, "Type"))
        ' The second button replaces the first filter rather than adding to it, or no rows would
        ' remain.
        f.btn_HideLogon.PerformClick()
        Assert.Equal({"Logout"}, LogFolders.Column(f, "Type"))
        f.btn_ShowAll.PerformClick()
        Assert.Equal(3, f.dgv_Users.Rows.Count)
    End Sub

    <Fact>
    Public Sub TimeFrameKeepsLinesSinceMidnight()
        f.cmb_Usernames.SelectedItem = "alice"
        ' Worked case: with 1 Week the cut is midnight seven days back, so the line at day -7
        ' 00:00 stays, while day -8 23:00 and the PC02 line at day -10 drop out.
        LogFolders.Write(logs.LogonRoot, "alice", LogFolders.Line("PC01", -7, 0), LogFolders.Line("PC01", -8, 23))
        f.btn_RefeshSearch.PerformClick()
        f.cmb_TimeFrame.SelectedItem = "1 Week"
        Assert.Equal({"Logon", "Logon", "Logout"}, LogFolders.Column(f, "Type"))
        Assert.DoesNotContain("PC02", LogFolders.Column(f, "Workstation"))
    End Sub

    <Fact>
    Public Sub WorkstationFilterThenAllSystems()
        f.cmb_Usernames.SelectedItem = "alice"
        f.cmb_Workstations.SelectedItem = "PC02"
        Assert.Equal({"PC02"}, LogFolders.Column(f, "Workstation"))
        f.cmb_Workstations.SelectedItem = "All Systems"
        Assert.Equal(3, f.dgv_Users.Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdatedAtFollowsLogonFile()
        f.cmb_Usernames.SelectedItem = "alice"
        Dim changed = New Date(2025, 3, 4, 5, 6, 7)
        File.SetLastWriteTime(LogFolders.LogFile(logs.LogonRoot, "alice"), changed)
        Dim until = Date.Now.AddSeconds(5)
        ' The label is expected to follow the file on its own, so the loop pumps window messages
        ' for up to five seconds before the assert.
        Do While f.label_UpdatedAt.Text <> changed.ToString() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal(changed.ToString(), f.label_UpdatedAt.Text)
    End Sub

    <Fact>
    Public Sub ExitSavesSettingsAndCloses()
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        ' Blanking the value in memory and then reloading proves that Exit wrote the roots to
        ' disk.
        UserLogViewer.My.Settings.UserLogonsRoot = ""
        UserLogViewer.My.Settings.Reload()
        Assert.Equal(logs.LogonRoot, UserLogViewer.My.Settings.UserLogonsRoot)
        Assert.Equal(logs.LogoffRoot, UserLogViewer.My.Settings.UserLogoffsRoot)
    End Sub
End Class
