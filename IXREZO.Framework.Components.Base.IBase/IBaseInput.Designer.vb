<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IBaseInput
    Inherits IBase

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IBaseInput))
        Me.panBanner = New System.Windows.Forms.Panel
        Me.objBaseBannerIcon = New System.Windows.Forms.PictureBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.objBaseBannerPanel = New System.Windows.Forms.Panel
        Me.picBannerPicture = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grbSeparator = New System.Windows.Forms.GroupBox
        Me.objErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.objToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.panBanner.SuspendLayout()
        CType(Me.objBaseBannerIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.objBaseBannerPanel.SuspendLayout()
        CType(Me.picBannerPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panBanner
        '
        Me.panBanner.BackColor = System.Drawing.Color.White
        Me.panBanner.Controls.Add(Me.objBaseBannerIcon)
        Me.panBanner.Controls.Add(Me.lblDescription)
        Me.panBanner.Controls.Add(Me.objBaseBannerPanel)
        Me.panBanner.Controls.Add(Me.lblTitle)
        Me.panBanner.Controls.Add(Me.grbSeparator)
        Me.panBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.panBanner.Location = New System.Drawing.Point(0, 0)
        Me.panBanner.Name = "panBanner"
        Me.panBanner.Size = New System.Drawing.Size(422, 66)
        Me.panBanner.TabIndex = 1
        '
        'objBaseBannerIcon
        '
        Me.objBaseBannerIcon.Image = CType(resources.GetObject("objBaseBannerIcon.Image"), System.Drawing.Image)
        Me.objBaseBannerIcon.Location = New System.Drawing.Point(19, 31)
        Me.objBaseBannerIcon.Name = "objBaseBannerIcon"
        Me.objBaseBannerIcon.Size = New System.Drawing.Size(16, 16)
        Me.objBaseBannerIcon.TabIndex = 6
        Me.objBaseBannerIcon.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(41, 34)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(76, 13)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "#Description#"
        '
        'objBaseBannerPanel
        '
        Me.objBaseBannerPanel.Controls.Add(Me.picBannerPicture)
        Me.objBaseBannerPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.objBaseBannerPanel.Location = New System.Drawing.Point(340, 0)
        Me.objBaseBannerPanel.Name = "objBaseBannerPanel"
        Me.objBaseBannerPanel.Size = New System.Drawing.Size(82, 64)
        Me.objBaseBannerPanel.TabIndex = 4
        '
        'picBannerPicture
        '
        Me.picBannerPicture.BackColor = System.Drawing.Color.Transparent
        Me.picBannerPicture.Location = New System.Drawing.Point(17, 8)
        Me.picBannerPicture.Name = "picBannerPicture"
        Me.picBannerPicture.Size = New System.Drawing.Size(48, 48)
        Me.picBannerPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBannerPicture.TabIndex = 2
        Me.picBannerPicture.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(50, 13)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "#Title#"
        '
        'grbSeparator
        '
        Me.grbSeparator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grbSeparator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grbSeparator.Location = New System.Drawing.Point(0, 64)
        Me.grbSeparator.Name = "grbSeparator"
        Me.grbSeparator.Size = New System.Drawing.Size(422, 2)
        Me.grbSeparator.TabIndex = 0
        Me.grbSeparator.TabStop = False
        '
        'objErrorProvider
        '
        Me.objErrorProvider.ContainerControl = Me
        '
        'IBaseInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(422, 306)
        Me.Controls.Add(Me.panBanner)
        Me.LoadTime = "0,090"
        Me.Name = "IBaseInput"
        Me.ShowInTaskbar = False
        Me.Text = "BaseInput"
        Me.panBanner.ResumeLayout(False)
        Me.panBanner.PerformLayout()
        CType(Me.objBaseBannerIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.objBaseBannerPanel.ResumeLayout(False)
        CType(Me.picBannerPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents panBanner As System.Windows.Forms.Panel
    Friend WithEvents grbSeparator As System.Windows.Forms.GroupBox

#Region "Members"
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Protected WithEvents objErrorProvider As System.Windows.Forms.ErrorProvider
    Protected WithEvents objToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents objBaseBannerPanel As System.Windows.Forms.Panel
    Private WithEvents picBannerPicture As System.Windows.Forms.PictureBox
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents objBaseBannerIcon As System.Windows.Forms.PictureBox
#End Region

End Class
