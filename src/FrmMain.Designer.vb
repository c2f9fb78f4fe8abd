<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.picUserName = New System.Windows.Forms.PictureBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.cmsUser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEditPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEditUsername = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlNav = New System.Windows.Forms.Panel()
        Me.btnHome = New GME6.FButton()
        Me.btnComSet = New GME6.FButton()
        Me.btnDesign = New GME6.FButton()
        Me.btnHistory = New GME6.FButton()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.tmrSound = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop.SuspendLayout()
        Me.pnlNav.SuspendLayout()
        Me.cmsUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.lblUserName)
        Me.pnlTop.Controls.Add(Me.picUserName)
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Controls.Add(Me.picLogo)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1280, 64)
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(12, 8)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(120, 48)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(144, 14)
        Me.lblTitle.Name = "lblTitle"
        '
        'picUserName
        '
        Me.picUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picUserName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUserName.Location = New System.Drawing.Point(1100, 16)
        Me.picUserName.Name = "picUserName"
        Me.picUserName.Size = New System.Drawing.Size(32, 32)
        Me.picUserName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picUserName.TabStop = False
        '
        'lblUserName
        '
        Me.lblUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUserName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblUserName.ForeColor = System.Drawing.Color.White
        Me.lblUserName.Location = New System.Drawing.Point(1136, 22)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(136, 24)
        '
        'cmsUser
        '
        Me.cmsUser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmLogin, Me.tsmExit, Me.tsmEditPassword, Me.tsmEditUsername})
        Me.cmsUser.Name = "cmsUser"
        '
        'tsmLogin
        '
        Me.tsmLogin.Name = "tsmLogin"
        Me.tsmLogin.Text = "登录"
        '
        'tsmExit
        '
        Me.tsmExit.Name = "tsmExit"
        Me.tsmExit.Text = "退出登录"
        '
        'tsmEditPassword
        '
        Me.tsmEditPassword.Name = "tsmEditPassword"
        Me.tsmEditPassword.Text = "修改密码"
        '
        'tsmEditUsername
        '
        Me.tsmEditUsername.Name = "tsmEditUsername"
        Me.tsmEditUsername.Text = "修改用户名"
        '
        'pnlNav
        '
        Me.pnlNav.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.pnlNav.Controls.Add(Me.btnHistory)
        Me.pnlNav.Controls.Add(Me.btnDesign)
        Me.pnlNav.Controls.Add(Me.btnComSet)
        Me.pnlNav.Controls.Add(Me.btnHome)
        Me.pnlNav.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlNav.Name = "pnlNav"
        Me.pnlNav.Size = New System.Drawing.Size(216, 736)
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(0, 36)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(216, 36)
        '
        'btnComSet
        '
        Me.btnComSet.Location = New System.Drawing.Point(0, 76)
        Me.btnComSet.Name = "btnComSet"
        Me.btnComSet.Size = New System.Drawing.Size(216, 36)
        '
        'btnDesign
        '
        Me.btnDesign.Location = New System.Drawing.Point(0, 116)
        Me.btnDesign.Name = "btnDesign"
        Me.btnDesign.Size = New System.Drawing.Size(216, 36)
        '
        'btnHistory
        '
        Me.btnHistory.Location = New System.Drawing.Point(0, 156)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(216, 36)
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Name = "pnlMain"
        '
        'tmrSound
        '
        Me.tmrSound.Enabled = True
        Me.tmrSound.Interval = 500
        '
        'FrmMain
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlNav)
        Me.Controls.Add(Me.pnlTop)
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlNav.ResumeLayout(False)
        Me.cmsUser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picUserName As System.Windows.Forms.PictureBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents cmsUser As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEditPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEditUsername As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlNav As System.Windows.Forms.Panel
    Friend WithEvents btnHome As GME6.FButton
    Friend WithEvents btnComSet As GME6.FButton
    Friend WithEvents btnDesign As GME6.FButton
    Friend WithEvents btnHistory As GME6.FButton
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents tmrSound As System.Windows.Forms.Timer
End Class
