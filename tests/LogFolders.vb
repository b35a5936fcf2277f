' Log folders made for one test in a temp folder, as the logon and logoff scripts write them:
' alice has logons on PC01 (2 days ago) and PC02 (10 days ago) and one logoff on PC01 (2 days ago);
' bob has one logon on PC03 and no logoff file; _OLD is to be skipped.
Public Class LogFolders
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly LogonRoot As String
    Public ReadOnly LogoffRoot As String

    Public Sub New()
        LogonRoot = Path.Combine(Root, "logon")
        LogoffRoot = Path.Combine(Root, "logoff")
        Directory.CreateDirectory(Path.Combine(LogonRoot, "_OLD"))
        Write(LogonRoot, "alice", Line("PC01", -2, 9), Line("PC02", -10, 9))
        Write(LogoffRoot, "alice", Line("PC01", -2, 17))
        Write(LogonRoot, "bob", Line("PC03", -1, 9))
    End Sub

    Public Shared Function Line(ByVal workstation As String, ByVal days As Integer, ByVal hour As Integer) As String
        Return workstation & "," & Date.Today.AddDays(days).AddHours(hour).ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    Public Shared Function LogFile(ByVal root As String, ByVal user As String) As String
        Return Path.Combine(root, user, user & ".log")
    End Function

    Public Shared Sub Write(ByVal root As String, ByVal user As String, ByVal ParamArray lines() As String)
        Directory.CreateDirectory(Path.Combine(root, user))
        File.AppendAllLines(LogFile(root, user), lines)
    End Sub

    ''' <summary>Saves the roots in My.Settings and shows the main window as the program starts it.</summary>
    Public Function Start() As UserLogViewer.Form1
        UserLogViewer.My.Settings.UserLogonsRoot = LogonRoot
        UserLogViewer.My.Settings.UserLogoffsRoot = LogoffRoot
        Dim f = UserLogViewer.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>The text of one grid column, row by row, as the grid shows it.</summary>
    Public Shared Function Column(ByVal f As UserLogViewer.Form1, ByVal name As String) As String()
        Return f.dgv_Users.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToArray()
    End Function
End Class
