<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.textboxConnectionTimeout = New System.Windows.Forms.TextBox()
        Me.buttonResetConnectionSettings = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.labelConnectString = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textboxBrivoRixPassword = New System.Windows.Forms.TextBox()
        Me.textboxBrivoRixUser = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.checkboxTrusted = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textboxSQLPassword = New System.Windows.Forms.TextBox()
        Me.textboxSQLUser = New System.Windows.Forms.TextBox()
        Me.textboxDatabase = New System.Windows.Forms.TextBox()
        Me.textboxServer = New System.Windows.Forms.TextBox()
        Me.buttonSaveConnectionSettings = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.buttonSaveConnectionSettings)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.textboxConnectionTimeout)
        Me.GroupBox1.Controls.Add(Me.buttonResetConnectionSettings)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.labelConnectString)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.textboxBrivoRixPassword)
        Me.GroupBox1.Controls.Add(Me.textboxBrivoRixUser)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.checkboxTrusted)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textboxSQLPassword)
        Me.GroupBox1.Controls.Add(Me.textboxSQLUser)
        Me.GroupBox1.Controls.Add(Me.textboxDatabase)
        Me.GroupBox1.Controls.Add(Me.textboxServer)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 320)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection Settings"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 201)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "Timeout (seconds)"
        '
        'textboxConnectionTimeout
        '
        Me.textboxConnectionTimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxConnectionTimeout.Location = New System.Drawing.Point(125, 198)
        Me.textboxConnectionTimeout.Name = "textboxConnectionTimeout"
        Me.textboxConnectionTimeout.Size = New System.Drawing.Size(320, 20)
        Me.textboxConnectionTimeout.TabIndex = 17
        '
        'buttonResetConnectionSettings
        '
        Me.buttonResetConnectionSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonResetConnectionSettings.Location = New System.Drawing.Point(368, 291)
        Me.buttonResetConnectionSettings.Name = "buttonResetConnectionSettings"
        Me.buttonResetConnectionSettings.Size = New System.Drawing.Size(75, 23)
        Me.buttonResetConnectionSettings.TabIndex = 17
        Me.buttonResetConnectionSettings.Text = "Reset"
        Me.buttonResetConnectionSettings.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 224)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 13)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Connection String"
        '
        'labelConnectString
        '
        Me.labelConnectString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelConnectString.Location = New System.Drawing.Point(125, 224)
        Me.labelConnectString.Name = "labelConnectString"
        Me.labelConnectString.Size = New System.Drawing.Size(318, 37)
        Me.labelConnectString.TabIndex = 14
        Me.labelConnectString.Text = "Connection String"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "BrivoRix Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "BrivoRix User Name"
        '
        'textboxBrivoRixPassword
        '
        Me.textboxBrivoRixPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxBrivoRixPassword.Location = New System.Drawing.Point(125, 172)
        Me.textboxBrivoRixPassword.Name = "textboxBrivoRixPassword"
        Me.textboxBrivoRixPassword.Size = New System.Drawing.Size(320, 20)
        Me.textboxBrivoRixPassword.TabIndex = 11
        '
        'textboxBrivoRixUser
        '
        Me.textboxBrivoRixUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxBrivoRixUser.Location = New System.Drawing.Point(125, 146)
        Me.textboxBrivoRixUser.Name = "textboxBrivoRixUser"
        Me.textboxBrivoRixUser.Size = New System.Drawing.Size(320, 20)
        Me.textboxBrivoRixUser.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "SQL Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "SQL User Name"
        '
        'checkboxTrusted
        '
        Me.checkboxTrusted.AutoSize = True
        Me.checkboxTrusted.Location = New System.Drawing.Point(125, 71)
        Me.checkboxTrusted.Name = "checkboxTrusted"
        Me.checkboxTrusted.Size = New System.Drawing.Size(141, 17)
        Me.checkboxTrusted.TabIndex = 7
        Me.checkboxTrusted.Text = "Windows Authentication"
        Me.checkboxTrusted.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Database"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Server"
        '
        'textboxSQLPassword
        '
        Me.textboxSQLPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxSQLPassword.Location = New System.Drawing.Point(125, 120)
        Me.textboxSQLPassword.Name = "textboxSQLPassword"
        Me.textboxSQLPassword.Size = New System.Drawing.Size(320, 20)
        Me.textboxSQLPassword.TabIndex = 4
        '
        'textboxSQLUser
        '
        Me.textboxSQLUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxSQLUser.Location = New System.Drawing.Point(125, 94)
        Me.textboxSQLUser.Name = "textboxSQLUser"
        Me.textboxSQLUser.Size = New System.Drawing.Size(320, 20)
        Me.textboxSQLUser.TabIndex = 3
        '
        'textboxDatabase
        '
        Me.textboxDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxDatabase.Location = New System.Drawing.Point(125, 45)
        Me.textboxDatabase.Name = "textboxDatabase"
        Me.textboxDatabase.Size = New System.Drawing.Size(320, 20)
        Me.textboxDatabase.TabIndex = 2
        '
        'textboxServer
        '
        Me.textboxServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textboxServer.Location = New System.Drawing.Point(125, 19)
        Me.textboxServer.Name = "textboxServer"
        Me.textboxServer.Size = New System.Drawing.Size(320, 20)
        Me.textboxServer.TabIndex = 1
        '
        'buttonSaveConnectionSettings
        '
        Me.buttonSaveConnectionSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonSaveConnectionSettings.Location = New System.Drawing.Point(287, 291)
        Me.buttonSaveConnectionSettings.Name = "buttonSaveConnectionSettings"
        Me.buttonSaveConnectionSettings.Size = New System.Drawing.Size(75, 23)
        Me.buttonSaveConnectionSettings.TabIndex = 16
        Me.buttonSaveConnectionSettings.Text = "Save"
        Me.buttonSaveConnectionSettings.UseVisualStyleBackColor = True
        '
        'ConnectionSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ConnectionSettings"
        Me.Size = New System.Drawing.Size(449, 320)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents textboxConnectionTimeout As System.Windows.Forms.TextBox
    Friend WithEvents buttonResetConnectionSettings As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents labelConnectString As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textboxBrivoRixPassword As System.Windows.Forms.TextBox
    Friend WithEvents textboxBrivoRixUser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents checkboxTrusted As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxSQLPassword As System.Windows.Forms.TextBox
    Friend WithEvents textboxSQLUser As System.Windows.Forms.TextBox
    Friend WithEvents textboxDatabase As System.Windows.Forms.TextBox
    Friend WithEvents textboxServer As System.Windows.Forms.TextBox
    Friend WithEvents buttonSaveConnectionSettings As System.Windows.Forms.Button
End Class
