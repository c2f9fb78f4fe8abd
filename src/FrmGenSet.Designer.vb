<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGenSet
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New FTextbox()
        Me.lblModType = New System.Windows.Forms.Label()
        Me.cboModType = New FCombobox()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.txtWidth = New FTextbox()
        Me.lblRatekW = New System.Windows.Forms.Label()
        Me.txtRatekW = New FTextbox()
        Me.lblMainsATSFlag = New System.Windows.Forms.Label()
        Me.cboMainsATSFlag = New FCombobox()
        Me.lblBusATSFlag = New System.Windows.Forms.Label()
        Me.cboBusATSFlag = New FCombobox()
        Me.lblATSName = New System.Windows.Forms.Label()
        Me.txtATSName = New FTextbox()
        Me.lblMainsATS1 = New System.Windows.Forms.Label()
        Me.txtMainsATS1 = New FTextbox()
        Me.lblMainsATS2 = New System.Windows.Forms.Label()
        Me.txtMainsATS2 = New FTextbox()
        Me.lblSensor1 = New System.Windows.Forms.Label()
        Me.txtSensor1 = New FTextbox()
        Me.cboSensor1Type = New FCombobox()
        Me.lblSensor2 = New System.Windows.Forms.Label()
        Me.txtSensor2 = New FTextbox()
        Me.cboSensor2Type = New FCombobox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(20, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(400, 28)
        Me.lblTitle.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblName.Location = New System.Drawing.Point(20, 60)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(170, 26)
        Me.lblName.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.Transparent
        Me.txtName.Location = New System.Drawing.Point(200, 60)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 26)
        Me.txtName.TabIndex = 2
        '
        'lblModType
        '
        Me.lblModType.BackColor = System.Drawing.Color.Transparent
        Me.lblModType.ForeColor = System.Drawing.Color.White
        Me.lblModType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblModType.Location = New System.Drawing.Point(20, 98)
        Me.lblModType.Name = "lblModType"
        Me.lblModType.Size = New System.Drawing.Size(170, 26)
        Me.lblModType.TabIndex = 3
        '
        'cboModType
        '
        Me.cboModType.BackColor = System.Drawing.Color.Transparent
        Me.cboModType.Location = New System.Drawing.Point(200, 98)
        Me.cboModType.Name = "cboModType"
        Me.cboModType.Size = New System.Drawing.Size(200, 25)
        Me.cboModType.TabIndex = 4
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblWidth.ForeColor = System.Drawing.Color.White
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWidth.Location = New System.Drawing.Point(20, 136)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(170, 26)
        Me.lblWidth.TabIndex = 5
        '
        'txtWidth
        '
        Me.txtWidth.BackColor = System.Drawing.Color.Transparent
        Me.txtWidth.Location = New System.Drawing.Point(200, 136)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(200, 26)
        Me.txtWidth.TabIndex = 6
        '
        'lblRatekW
        '
        Me.lblRatekW.BackColor = System.Drawing.Color.Transparent
        Me.lblRatekW.ForeColor = System.Drawing.Color.White
        Me.lblRatekW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRatekW.Location = New System.Drawing.Point(20, 174)
        Me.lblRatekW.Name = "lblRatekW"
        Me.lblRatekW.Size = New System.Drawing.Size(170, 26)
        Me.lblRatekW.TabIndex = 7
        '
        'txtRatekW
        '
        Me.txtRatekW.BackColor = System.Drawing.Color.Transparent
        Me.txtRatekW.Location = New System.Drawing.Point(200, 174)
        Me.txtRatekW.Name = "txtRatekW"
        Me.txtRatekW.Size = New System.Drawing.Size(200, 26)
        Me.txtRatekW.TabIndex = 8
        '
        'lblMainsATSFlag
        '
        Me.lblMainsATSFlag.BackColor = System.Drawing.Color.Transparent
        Me.lblMainsATSFlag.ForeColor = System.Drawing.Color.White
        Me.lblMainsATSFlag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainsATSFlag.Location = New System.Drawing.Point(20, 212)
        Me.lblMainsATSFlag.Name = "lblMainsATSFlag"
        Me.lblMainsATSFlag.Size = New System.Drawing.Size(170, 26)
        Me.lblMainsATSFlag.TabIndex = 9
        '
        'cboMainsATSFlag
        '
        Me.cboMainsATSFlag.BackColor = System.Drawing.Color.Transparent
        Me.cboMainsATSFlag.Location = New System.Drawing.Point(200, 212)
        Me.cboMainsATSFlag.Name = "cboMainsATSFlag"
        Me.cboMainsATSFlag.Size = New System.Drawing.Size(200, 25)
        Me.cboMainsATSFlag.TabIndex = 10
        '
        'lblBusATSFlag
        '
        Me.lblBusATSFlag.BackColor = System.Drawing.Color.Transparent
        Me.lblBusATSFlag.ForeColor = System.Drawing.Color.White
        Me.lblBusATSFlag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBusATSFlag.Location = New System.Drawing.Point(20, 250)
        Me.lblBusATSFlag.Name = "lblBusATSFlag"
        Me.lblBusATSFlag.Size = New System.Drawing.Size(170, 26)
        Me.lblBusATSFlag.TabIndex = 11
        '
        'cboBusATSFlag
        '
        Me.cboBusATSFlag.BackColor = System.Drawing.Color.Transparent
        Me.cboBusATSFlag.Location = New System.Drawing.Point(200, 250)
        Me.cboBusATSFlag.Name = "cboBusATSFlag"
        Me.cboBusATSFlag.Size = New System.Drawing.Size(200, 25)
        Me.cboBusATSFlag.TabIndex = 12
        '
        'lblATSName
        '
        Me.lblATSName.BackColor = System.Drawing.Color.Transparent
        Me.lblATSName.ForeColor = System.Drawing.Color.White
        Me.lblATSName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblATSName.Location = New System.Drawing.Point(20, 288)
        Me.lblATSName.Name = "lblATSName"
        Me.lblATSName.Size = New System.Drawing.Size(170, 26)
        Me.lblATSName.TabIndex = 13
        '
        'txtATSName
        '
        Me.txtATSName.BackColor = System.Drawing.Color.Transparent
        Me.txtATSName.Location = New System.Drawing.Point(200, 288)
        Me.txtATSName.Name = "txtATSName"
        Me.txtATSName.Size = New System.Drawing.Size(200, 26)
        Me.txtATSName.TabIndex = 14
        '
        'lblMainsATS1
        '
        Me.lblMainsATS1.BackColor = System.Drawing.Color.Transparent
        Me.lblMainsATS1.ForeColor = System.Drawing.Color.White
        Me.lblMainsATS1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainsATS1.Location = New System.Drawing.Point(20, 326)
        Me.lblMainsATS1.Name = "lblMainsATS1"
        Me.lblMainsATS1.Size = New System.Drawing.Size(170, 26)
        Me.lblMainsATS1.TabIndex = 15
        '
        'txtMainsATS1
        '
        Me.txtMainsATS1.BackColor = System.Drawing.Color.Transparent
        Me.txtMainsATS1.Location = New System.Drawing.Point(200, 326)
        Me.txtMainsATS1.Name = "txtMainsATS1"
        Me.txtMainsATS1.Size = New System.Drawing.Size(200, 26)
        Me.txtMainsATS1.TabIndex = 16
        '
        'lblMainsATS2
        '
        Me.lblMainsATS2.BackColor = System.Drawing.Color.Transparent
        Me.lblMainsATS2.ForeColor = System.Drawing.Color.White
        Me.lblMainsATS2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainsATS2.Location = New System.Drawing.Point(20, 364)
        Me.lblMainsATS2.Name = "lblMainsATS2"
        Me.lblMainsATS2.Size = New System.Drawing.Size(170, 26)
        Me.lblMainsATS2.TabIndex = 17
        '
        'txtMainsATS2
        '
        Me.txtMainsATS2.BackColor = System.Drawing.Color.Transparent
        Me.txtMainsATS2.Location = New System.Drawing.Point(200, 364)
        Me.txtMainsATS2.Name = "txtMainsATS2"
        Me.txtMainsATS2.Size = New System.Drawing.Size(200, 26)
        Me.txtMainsATS2.TabIndex = 18
        '
        'lblSensor1
        '
        Me.lblSensor1.BackColor = System.Drawing.Color.Transparent
        Me.lblSensor1.ForeColor = System.Drawing.Color.White
        Me.lblSensor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSensor1.Location = New System.Drawing.Point(20, 402)
        Me.lblSensor1.Name = "lblSensor1"
        Me.lblSensor1.Size = New System.Drawing.Size(170, 26)
        Me.lblSensor1.TabIndex = 19
        '
        'txtSensor1
        '
        Me.txtSensor1.BackColor = System.Drawing.Color.Transparent
        Me.txtSensor1.Location = New System.Drawing.Point(200, 402)
        Me.txtSensor1.Name = "txtSensor1"
        Me.txtSensor1.Size = New System.Drawing.Size(120, 26)
        Me.txtSensor1.TabIndex = 20
        '
        'cboSensor1Type
        '
        Me.cboSensor1Type.BackColor = System.Drawing.Color.Transparent
        Me.cboSensor1Type.Location = New System.Drawing.Point(330, 402)
        Me.cboSensor1Type.Name = "cboSensor1Type"
        Me.cboSensor1Type.Size = New System.Drawing.Size(70, 25)
        Me.cboSensor1Type.TabIndex = 21
        '
        'lblSensor2
        '
        Me.lblSensor2.BackColor = System.Drawing.Color.Transparent
        Me.lblSensor2.ForeColor = System.Drawing.Color.White
        Me.lblSensor2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSensor2.Location = New System.Drawing.Point(20, 440)
        Me.lblSensor2.Name = "lblSensor2"
        Me.lblSensor2.Size = New System.Drawing.Size(170, 26)
        Me.lblSensor2.TabIndex = 22
        '
        'txtSensor2
        '
        Me.txtSensor2.BackColor = System.Drawing.Color.Transparent
        Me.txtSensor2.Location = New System.Drawing.Point(200, 440)
        Me.txtSensor2.Name = "txtSensor2"
        Me.txtSensor2.Size = New System.Drawing.Size(120, 26)
        Me.txtSensor2.TabIndex = 23
        '
        'cboSensor2Type
        '
        Me.cboSensor2Type.BackColor = System.Drawing.Color.Transparent
        Me.cboSensor2Type.Location = New System.Drawing.Point(330, 440)
        Me.cboSensor2Type.Name = "cboSensor2Type"
        Me.cboSensor2Type.Size = New System.Drawing.Size(70, 25)
        Me.cboSensor2Type.TabIndex = 24
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Text = "确定"
        Me.btnOK.Location = New System.Drawing.Point(120, 488)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 32)
        Me.btnOK.TabIndex = 25
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Text = "取消"
        Me.btnCancel.Location = New System.Drawing.Point(230, 488)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 32)
        Me.btnCancel.TabIndex = 26
        '
        'FrmGenSet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 548)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblModType)
        Me.Controls.Add(Me.cboModType)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.lblRatekW)
        Me.Controls.Add(Me.txtRatekW)
        Me.Controls.Add(Me.lblMainsATSFlag)
        Me.Controls.Add(Me.cboMainsATSFlag)
        Me.Controls.Add(Me.lblBusATSFlag)
        Me.Controls.Add(Me.cboBusATSFlag)
        Me.Controls.Add(Me.lblATSName)
        Me.Controls.Add(Me.txtATSName)
        Me.Controls.Add(Me.lblMainsATS1)
        Me.Controls.Add(Me.txtMainsATS1)
        Me.Controls.Add(Me.lblMainsATS2)
        Me.Controls.Add(Me.txtMainsATS2)
        Me.Controls.Add(Me.lblSensor1)
        Me.Controls.Add(Me.txtSensor1)
        Me.Controls.Add(Me.cboSensor1Type)
        Me.Controls.Add(Me.lblSensor2)
        Me.Controls.Add(Me.txtSensor2)
        Me.Controls.Add(Me.cboSensor2Type)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmGenSet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As FTextbox
    Friend WithEvents lblModType As System.Windows.Forms.Label
    Friend WithEvents cboModType As FCombobox
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents txtWidth As FTextbox
    Friend WithEvents lblRatekW As System.Windows.Forms.Label
    Friend WithEvents txtRatekW As FTextbox
    Friend WithEvents lblMainsATSFlag As System.Windows.Forms.Label
    Friend WithEvents cboMainsATSFlag As FCombobox
    Friend WithEvents lblBusATSFlag As System.Windows.Forms.Label
    Friend WithEvents cboBusATSFlag As FCombobox
    Friend WithEvents lblATSName As System.Windows.Forms.Label
    Friend WithEvents txtATSName As FTextbox
    Friend WithEvents lblMainsATS1 As System.Windows.Forms.Label
    Friend WithEvents txtMainsATS1 As FTextbox
    Friend WithEvents lblMainsATS2 As System.Windows.Forms.Label
    Friend WithEvents txtMainsATS2 As FTextbox
    Friend WithEvents lblSensor1 As System.Windows.Forms.Label
    Friend WithEvents txtSensor1 As FTextbox
    Friend WithEvents cboSensor1Type As FCombobox
    Friend WithEvents lblSensor2 As System.Windows.Forms.Label
    Friend WithEvents txtSensor2 As FTextbox
    Friend WithEvents cboSensor2Type As FCombobox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
