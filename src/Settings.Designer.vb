<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_UserLogonsRoot = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_UserLogoffsRoot = New System.Windows.Forms.TextBox()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Logons Root:"
        '
        'txt_UserLogonsRoot
        '
        Me.txt_UserLogonsRoot.Location = New System.Drawing.Point(118, 12)
        Me.txt_UserLogonsRoot.Name = "txt_UserLogonsRoot"
        Me.txt_UserLogonsRoot.Size = New System.Drawing.Size(300, 20)
        Me.txt_UserLogonsRoot.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "User Logoffs Root:"
        '
        'txt_UserLogoffsRoot
        '
        Me.txt_UserLogoffsRoot.Location = New System.Drawing.Point(118, 38)
        Me.txt_UserLogoffsRoot.Name = "txt_UserLogoffsRoot"
        Me.txt_UserLogoffsRoot.Size = New System.Drawing.Size(300, 20)
        Me.txt_UserLogoffsRoot.TabIndex = 3
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(343, 64)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 4
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 97)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_UserLogonsRoot)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_UserLogoffsRoot)
        Me.Controls.Add(Me.btn_Save)
        Me.Name = "Settings"
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_UserLogonsRoot As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_UserLogoffsRoot As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button

End Class
