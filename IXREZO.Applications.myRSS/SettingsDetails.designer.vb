<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsDetails
    Inherits IXREZO.Framework.Components.Base.IBase.IBaseInput

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsDetails))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Username = New System.Windows.Forms.Label()
        Me.txtProxyAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.chkProxy = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numMinutes = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtnMinimize = New System.Windows.Forms.RadioButton()
        Me.rbtnMinimizeSystray2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbtnExit = New System.Windows.Forms.RadioButton()
        Me.rbtnMinimizeSystray = New System.Windows.Forms.RadioButton()
        Me.rbtnPromptExit = New System.Windows.Forms.RadioButton()
        Me.chkUpdateOnStart = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkOnStartup = New System.Windows.Forms.CheckBox()
        CType(Me.objErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUsername)
        Me.GroupBox1.Controls.Add(Me.Username)
        Me.GroupBox1.Controls.Add(Me.txtProxyAddress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.Enabled = My.MySettings.Default.UseProxy
        Me.GroupBox1.Location = New System.Drawing.Point(15, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 113)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Proxy Settings:"
        '
        'txtPassword
        '
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.Enabled = My.MySettings.Default.UseProxy
        Me.txtPassword.Location = New System.Drawing.Point(113, 77)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(166, 21)
        Me.txtPassword.TabIndex = 5
        Me.txtPassword.Text = My.MySettings.Default.Password
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label3.Enabled = My.MySettings.Default.UseProxy
        Me.Label3.Location = New System.Drawing.Point(26, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password:"
        '
        'txtUsername
        '
        Me.txtUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Username", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUsername.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUsername.Enabled = My.MySettings.Default.UseProxy
        Me.txtUsername.Location = New System.Drawing.Point(113, 50)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(166, 21)
        Me.txtUsername.TabIndex = 3
        Me.txtUsername.Text = My.MySettings.Default.Username
        '
        'Username
        '
        Me.Username.AutoSize = True
        Me.Username.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Username.Enabled = My.MySettings.Default.UseProxy
        Me.Username.Location = New System.Drawing.Point(26, 53)
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(59, 13)
        Me.Username.TabIndex = 2
        Me.Username.Text = "Username:"
        '
        'txtProxyAddress
        '
        Me.txtProxyAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ProxyAddress", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyAddress.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyAddress.Enabled = My.MySettings.Default.UseProxy
        Me.txtProxyAddress.Location = New System.Drawing.Point(113, 23)
        Me.txtProxyAddress.Name = "txtProxyAddress"
        Me.txtProxyAddress.Size = New System.Drawing.Size(166, 21)
        Me.txtProxyAddress.TabIndex = 1
        Me.txtProxyAddress.Text = My.MySettings.Default.ProxyAddress
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.Enabled = My.MySettings.Default.UseProxy
        Me.Label1.Location = New System.Drawing.Point(26, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Address:"
        '
        'cmdOk
        '
        Me.cmdOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdOk.Location = New System.Drawing.Point(175, 535)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 6
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(254, 535)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'chkProxy
        '
        Me.chkProxy.AutoSize = True
        Me.chkProxy.Checked = My.MySettings.Default.UseProxy
        Me.chkProxy.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkProxy.Location = New System.Drawing.Point(15, 77)
        Me.chkProxy.Name = "chkProxy"
        Me.chkProxy.Size = New System.Drawing.Size(182, 17)
        Me.chkProxy.TabIndex = 8
        Me.chkProxy.Text = "Use a proxy server for your LAN"
        Me.chkProxy.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numMinutes)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.chkUpdateOnStart)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.chkOnStartup)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 219)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(308, 310)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuration"
        '
        'numMinutes
        '
        Me.numMinutes.Location = New System.Drawing.Point(120, 253)
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Size = New System.Drawing.Size(43, 21)
        Me.numMinutes.TabIndex = 7
        Me.numMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numMinutes.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtnMinimize)
        Me.GroupBox3.Controls.Add(Me.rbtnMinimizeSystray2)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(219, 68)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "On Minimize:"
        '
        'rbtnMinimize
        '
        Me.rbtnMinimize.AutoSize = True
        Me.rbtnMinimize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnMinimize.Location = New System.Drawing.Point(27, 43)
        Me.rbtnMinimize.Name = "rbtnMinimize"
        Me.rbtnMinimize.Size = New System.Drawing.Size(64, 17)
        Me.rbtnMinimize.TabIndex = 6
        Me.rbtnMinimize.Text = "Minimize"
        Me.rbtnMinimize.UseVisualStyleBackColor = True
        '
        'rbtnMinimizeSystray2
        '
        Me.rbtnMinimizeSystray2.AutoSize = True
        Me.rbtnMinimizeSystray2.Checked = True
        Me.rbtnMinimizeSystray2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnMinimizeSystray2.Location = New System.Drawing.Point(27, 20)
        Me.rbtnMinimizeSystray2.Name = "rbtnMinimizeSystray2"
        Me.rbtnMinimizeSystray2.Size = New System.Drawing.Size(137, 17)
        Me.rbtnMinimizeSystray2.TabIndex = 5
        Me.rbtnMinimizeSystray2.TabStop = True
        Me.rbtnMinimizeSystray2.Text = "Minimize to system tray"
        Me.rbtnMinimizeSystray2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtnExit)
        Me.GroupBox4.Controls.Add(Me.rbtnMinimizeSystray)
        Me.GroupBox4.Controls.Add(Me.rbtnPromptExit)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 62)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(219, 88)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "On Exit:"
        '
        'rbtnExit
        '
        Me.rbtnExit.AutoSize = True
        Me.rbtnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnExit.Location = New System.Drawing.Point(24, 39)
        Me.rbtnExit.Name = "rbtnExit"
        Me.rbtnExit.Size = New System.Drawing.Size(43, 17)
        Me.rbtnExit.TabIndex = 3
        Me.rbtnExit.Text = "Exit"
        Me.rbtnExit.UseVisualStyleBackColor = True
        '
        'rbtnMinimizeSystray
        '
        Me.rbtnMinimizeSystray.AutoSize = True
        Me.rbtnMinimizeSystray.Checked = True
        Me.rbtnMinimizeSystray.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnMinimizeSystray.Location = New System.Drawing.Point(24, 16)
        Me.rbtnMinimizeSystray.Name = "rbtnMinimizeSystray"
        Me.rbtnMinimizeSystray.Size = New System.Drawing.Size(137, 17)
        Me.rbtnMinimizeSystray.TabIndex = 2
        Me.rbtnMinimizeSystray.TabStop = True
        Me.rbtnMinimizeSystray.Text = "Minimize to system tray"
        Me.rbtnMinimizeSystray.UseVisualStyleBackColor = True
        '
        'rbtnPromptExit
        '
        Me.rbtnPromptExit.AutoSize = True
        Me.rbtnPromptExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnPromptExit.Location = New System.Drawing.Point(24, 62)
        Me.rbtnPromptExit.Name = "rbtnPromptExit"
        Me.rbtnPromptExit.Size = New System.Drawing.Size(93, 17)
        Me.rbtnPromptExit.TabIndex = 4
        Me.rbtnPromptExit.Text = "Prompt to exit"
        Me.rbtnPromptExit.UseVisualStyleBackColor = True
        '
        'chkUpdateOnStart
        '
        Me.chkUpdateOnStart.AutoSize = True
        Me.chkUpdateOnStart.Location = New System.Drawing.Point(19, 280)
        Me.chkUpdateOnStart.Name = "chkUpdateOnStart"
        Me.chkUpdateOnStart.Size = New System.Drawing.Size(194, 17)
        Me.chkUpdateOnStart.TabIndex = 8
        Me.chkUpdateOnStart.Text = "Update feeds when program starts"
        Me.chkUpdateOnStart.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(169, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "minutes."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 259)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Update feeds every"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "When minimize button is pressed:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "When ""X"" button is clicked:"
        '
        'chkOnStartup
        '
        Me.chkOnStartup.AutoSize = True
        Me.chkOnStartup.Location = New System.Drawing.Point(19, 20)
        Me.chkOnStartup.Name = "chkOnStartup"
        Me.chkOnStartup.Size = New System.Drawing.Size(117, 17)
        Me.chkOnStartup.TabIndex = 0
        Me.chkOnStartup.Text = "Start with windows"
        Me.chkOnStartup.UseVisualStyleBackColor = True
        '
        'SettingsDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BannerDescription = "Define application settings."
        Me.BannerPicture = CType(resources.GetObject("$this.BannerPicture"), System.Drawing.Image)
        Me.BannerTitle = "Settings Details"
        Me.ClientSize = New System.Drawing.Size(332, 565)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chkProxy)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        CType(Me, IXREZO.Framework.Components.Base.IBase.IBase).LoadTime = "0,422"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me, System.Windows.Forms.Form).Text = "Settings Details"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.cmdCancel, 0)
        Me.Controls.SetChildIndex(Me.cmdOk, 0)
        Me.Controls.SetChildIndex(Me.chkProxy, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        CType(Me.objErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Username As System.Windows.Forms.Label
    Friend WithEvents txtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkProxy As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents numMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnMinimize As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMinimizeSystray2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnExit As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMinimizeSystray As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnPromptExit As System.Windows.Forms.RadioButton
    Friend WithEvents chkUpdateOnStart As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkOnStartup As System.Windows.Forms.CheckBox
End Class
