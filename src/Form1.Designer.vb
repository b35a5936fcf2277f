<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_RefeshSearch = New System.Windows.Forms.Button()
        Me.cmb_Usernames = New System.Windows.Forms.ComboBox()
        Me.btn_RefreshCombo = New System.Windows.Forms.Button()
        Me.lbl_count = New System.Windows.Forms.Label()
        Me.dsUsers = New System.Data.DataSet()
        Me.Users = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.dgv_Users = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.label_UpdatedAt = New System.Windows.Forms.Label()
        Me.label_LoadedUserInfoAt = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.label_Logoffs = New System.Windows.Forms.Label()
        Me.label_Logons = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_Workstations = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_TimeFrame = New System.Windows.Forms.ComboBox()
        Me.btn_ShowAll = New System.Windows.Forms.Button()
        Me.btn_HideLogoffs = New System.Windows.Forms.Button()
        Me.btn_HideLogon = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dsUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Users, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Users, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Available Usernames:"
        '
        'btn_RefeshSearch
        '
        Me.btn_RefeshSearch.Location = New System.Drawing.Point(256, 29)
        Me.btn_RefeshSearch.Name = "btn_RefeshSearch"
        Me.btn_RefeshSearch.Size = New System.Drawing.Size(130, 23)
        Me.btn_RefeshSearch.TabIndex = 2
        Me.btn_RefeshSearch.Text = "Refresh  Selected User"
        Me.btn_RefeshSearch.UseVisualStyleBackColor = True
        '
        'cmb_Usernames
        '
        Me.cmb_Usernames.FormattingEnabled = True
        Me.cmb_Usernames.Location = New System.Drawing.Point(9, 30)
        Me.cmb_Usernames.Name = "cmb_Usernames"
        Me.cmb_Usernames.Size = New System.Drawing.Size(241, 21)
        Me.cmb_Usernames.TabIndex = 4
        '
        'btn_RefreshCombo
        '
        Me.btn_RefreshCombo.Location = New System.Drawing.Point(256, 3)
        Me.btn_RefreshCombo.Name = "btn_RefreshCombo"
        Me.btn_RefreshCombo.Size = New System.Drawing.Size(130, 23)
        Me.btn_RefreshCombo.TabIndex = 6
        Me.btn_RefreshCombo.Text = "Refresh Username List"
        Me.btn_RefreshCombo.UseVisualStyleBackColor = True
        '
        'lbl_count
        '
        Me.lbl_count.Location = New System.Drawing.Point(121, 8)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(70, 13)
        Me.lbl_count.TabIndex = 7
        '
        'dsUsers
        '
        Me.dsUsers.DataSetName = "dsUsers"
        Me.dsUsers.Tables.AddRange(New System.Data.DataTable() {Me.Users})
        '
        'Users
        '
        Me.Users.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4})
        Me.Users.TableName = "Users"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Username"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Workstation"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Type"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "DateTime"
        Me.DataColumn4.DataType = GetType(Date)
        '
        'dgv_Users
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv_Users.AllowUserToAddRows = False
        Me.dgv_Users.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgv_Users.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_Users.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_Users.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Users.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgv_Users.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Users.Location = New System.Drawing.Point(0, 0)
        Me.dgv_Users.Name = "dgv_Users"
        Me.dgv_Users.Size = New System.Drawing.Size(937, 422)
        Me.dgv_Users.TabIndex = 8
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label_UpdatedAt)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label_LoadedUserInfoAt)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label_Logoffs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.label_Logons)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmb_Workstations)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmb_TimeFrame)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_ShowAll)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_HideLogoffs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_HideLogon)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_count)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_RefeshSearch)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_RefreshCombo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmb_Usernames)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgv_Users)
        Me.SplitContainer1.Size = New System.Drawing.Size(937, 501)
        Me.SplitContainer1.SplitterDistance = 75
        Me.SplitContainer1.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(489, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Updated At:"
        '
        'label_UpdatedAt
        '
        Me.label_UpdatedAt.Location = New System.Drawing.Point(559, 61)
        Me.label_UpdatedAt.Name = "label_UpdatedAt"
        Me.label_UpdatedAt.Size = New System.Drawing.Size(130, 13)
        Me.label_UpdatedAt.TabIndex = 21
        '
        'label_LoadedUserInfoAt
        '
        Me.label_LoadedUserInfoAt.Location = New System.Drawing.Point(364, 61)
        Me.label_LoadedUserInfoAt.Name = "label_LoadedUserInfoAt"
        Me.label_LoadedUserInfoAt.Size = New System.Drawing.Size(119, 13)
        Me.label_LoadedUserInfoAt.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(253, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "User Info Loaded At:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(152, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Logoffs:"
        '
        'label_Logoffs
        '
        Me.label_Logoffs.Location = New System.Drawing.Point(197, 61)
        Me.label_Logoffs.Name = "label_Logoffs"
        Me.label_Logoffs.Size = New System.Drawing.Size(72, 13)
        Me.label_Logoffs.TabIndex = 17
        '
        'label_Logons
        '
        Me.label_Logons.Location = New System.Drawing.Point(51, 61)
        Me.label_Logons.Name = "label_Logons"
        Me.label_Logons.Size = New System.Drawing.Size(73, 13)
        Me.label_Logons.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Logons:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(695, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Workstation"
        '
        'cmb_Workstations
        '
        Me.cmb_Workstations.FormattingEnabled = True
        Me.cmb_Workstations.Items.AddRange(New Object() {"All Systems"})
        Me.cmb_Workstations.Location = New System.Drawing.Point(765, 30)
        Me.cmb_Workstations.Name = "cmb_Workstations"
        Me.cmb_Workstations.Size = New System.Drawing.Size(164, 21)
        Me.cmb_Workstations.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(695, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Within"
        '
        'cmb_TimeFrame
        '
        Me.cmb_TimeFrame.FormattingEnabled = True
        Me.cmb_TimeFrame.Items.AddRange(New Object() {"1 Week", "2 Weeks", "3 Weeks", "1 Month", "3 Months", "6 Months", "1 Year"})
        Me.cmb_TimeFrame.Location = New System.Drawing.Point(765, 57)
        Me.cmb_TimeFrame.Name = "cmb_TimeFrame"
        Me.cmb_TimeFrame.Size = New System.Drawing.Size(164, 21)
        Me.cmb_TimeFrame.TabIndex = 11
        '
        'btn_ShowAll
        '
        Me.btn_ShowAll.Location = New System.Drawing.Point(854, 3)
        Me.btn_ShowAll.Name = "btn_ShowAll"
        Me.btn_ShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btn_ShowAll.TabIndex = 10
        Me.btn_ShowAll.Text = "ShowAll"
        Me.btn_ShowAll.UseVisualStyleBackColor = True
        '
        'btn_HideLogoffs
        '
        Me.btn_HideLogoffs.Location = New System.Drawing.Point(692, 3)
        Me.btn_HideLogoffs.Name = "btn_HideLogoffs"
        Me.btn_HideLogoffs.Size = New System.Drawing.Size(75, 23)
        Me.btn_HideLogoffs.TabIndex = 9
        Me.btn_HideLogoffs.Text = "Hide Logoffs"
        Me.btn_HideLogoffs.UseVisualStyleBackColor = True
        '
        'btn_HideLogon
        '
        Me.btn_HideLogon.Location = New System.Drawing.Point(773, 3)
        Me.btn_HideLogon.Name = "btn_HideLogon"
        Me.btn_HideLogon.Size = New System.Drawing.Size(75, 23)
        Me.btn_HideLogon.TabIndex = 8
        Me.btn_HideLogon.Text = "Hide Logons"
        Me.btn_HideLogon.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(937, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.MenuToolStripMenuItem.Text = "&Menu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 525)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "UserLog Viewer"
        CType(Me.dsUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Users, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Users, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_RefeshSearch As System.Windows.Forms.Button
    Friend WithEvents cmb_Usernames As System.Windows.Forms.ComboBox
    Friend WithEvents btn_RefreshCombo As System.Windows.Forms.Button
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents dsUsers As System.Data.DataSet
    Friend WithEvents Users As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents dgv_Users As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btn_HideLogoffs As System.Windows.Forms.Button
    Friend WithEvents btn_HideLogon As System.Windows.Forms.Button
    Friend WithEvents btn_ShowAll As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_TimeFrame As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_Workstations As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents label_Logoffs As System.Windows.Forms.Label
    Friend WithEvents label_Logons As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents label_UpdatedAt As System.Windows.Forms.Label
    Friend WithEvents label_LoadedUserInfoAt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
