''' <summary>
''' Design mode: the settings of one set (基本设置). It edits ModDefine.EditUCGen.EditGenInfo, so
''' EditUCGen must be set before the form loads. OK writes the fields back, updates the tile and
''' sets ParaIFEdit; the values reach the database only with 保存设计.
''' </summary>
Public Class FrmGenSet

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadFont()
        lblTitle.Font = MyFont.FontCN18
        For Each lbl As Label In {lblName, lblModType, lblWidth, lblRatekW, lblMainsATSFlag, lblBusATSFlag, lblATSName, lblMainsATS1, lblMainsATS2, lblSensor1, lblSensor2}
            lbl.Font = MyFont.FontCN14
        Next
        btnOK.Font = MyFont.FontCN14
        btnCancel.Font = MyFont.FontCN14
        ' FCombobox keeps its arrow at a fixed place; the two narrow type boxes need it moved.
        cboSensor1Type.PictureBox1.Left = cboSensor1Type.Width - cboSensor1Type.PictureBox1.Width
        cboSensor2Type.PictureBox1.Left = cboSensor2Type.Width - cboSensor2Type.PictureBox1.Width
    End Sub

    Private Sub Linguister()
        lblTitle.Text = GetLangStr(LangStr.基本设置)
        lblName.Text = GetLangStr(LangStr.机组名称)
        lblModType.Text = GetLangStr(LangStr.模块型号)
        lblWidth.Text = GetLangStr(LangStr.显示宽度)
        lblRatekW.Text = GetLangStr(LangStr.额定功率)
        lblMainsATSFlag.Text = GetLangStr(LangStr.显示市电隔离开关)
        lblBusATSFlag.Text = GetLangStr(LangStr.母排开关手动控制)
        lblATSName.Text = GetLangStr(LangStr.母排开关名称)
        lblMainsATS1.Text = GetLangStr(LangStr.市电开关名称)
        lblMainsATS2.Text = GetLangStr(LangStr.隔离开关名称)
        lblSensor1.Text = GetLangStr(LangStr.可编程传感器1)
        lblSensor2.Text = GetLangStr(LangStr.可编程传感器2)
        btnOK.Text = GetLangStr(LangStr.确定)
        btnCancel.Text = GetLangStr(LangStr.取消)
    End Sub

    Private Sub FrmGenSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' The model list index is the EnumModType value; the two flags are 0 = 否, 1 = 是.
        cboModType.AddRange(ModNames)
        cboMainsATSFlag.AddRange([Enum].GetNames(GetType(EnumYesOrNo)))
        cboBusATSFlag.AddRange([Enum].GetNames(GetType(EnumYesOrNo)))
        Common.AddComboItem(cboSensor1Type.ComboBox1, SensorType_C, SensorType_TW, SensorType_E)
        Common.AddComboItem(cboSensor2Type.ComboBox1, SensorType_C, SensorType_TW, SensorType_E)
        With EditUCGen.EditGenInfo
            txtName.FText = .Name
            cboModType.FText = .ModType
            txtWidth.FText = .DisplayWidth
            txtRatekW.FText = .RatekW
            cboMainsATSFlag.FText = .MainsHandATSFlag
            cboBusATSFlag.FText = .BusATSHandFlag
            txtATSName.FText = .ATSName
            txtMainsATS1.FText = .MainsATS1
            txtMainsATS2.FText = .MainsATS2
            txtSensor1.FText = .Sensor1
            txtSensor2.FText = .Sensor2
            ' A type not in the list (a new set has "") shows the first type.
            cboSensor1Type.FText = Math.Max(cboSensor1Type.ComboBox1.Items.IndexOf(.Sensor1Type), 0)
            cboSensor2Type.FText = Math.Max(cboSensor2Type.ComboBox1.Items.IndexOf(.Sensor2Type), 0)
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With EditUCGen.EditGenInfo
            .Name = txtName.FText
            .ModType = CType(cboModType.FText, EnumModType)
            .DisplayWidth = CInt(Val(txtWidth.FText))
            .RatekW = Val(txtRatekW.FText)
            .MainsHandATSFlag = cboMainsATSFlag.FText
            .BusATSHandFlag = cboBusATSFlag.FText
            .ATSName = txtATSName.FText
            .MainsATS1 = txtMainsATS1.FText
            .MainsATS2 = txtMainsATS2.FText
            .Sensor1 = txtSensor1.FText
            .Sensor2 = txtSensor2.FText
            .Sensor1Type = cboSensor1Type.ComboBox1.Text
            .Sensor2Type = cboSensor2Type.ComboBox1.Text
        End With
        EditUCGen.lblGenName.Text = EditUCGen.EditGenInfo.Name
        EditUCGen.Width = EditUCGen.EditGenInfo.DisplayWidth
        ' The model decides the spacers between neighbours, so the whole row is laid out again.
        If UCDesign.UCDMe IsNot Nothing AndAlso EditUCGen.Parent Is UCDesign.UCDMe.flpMain Then
            Common.SetUCGenDisplay(UCDesign.UCDMe.pnlTop, UCDesign.UCDMe.flpMain, UCDesign.UCDMe.pnlMain)
        Else
            EditUCGen.SetUCDisplay()
        End If
        ParaIFEdit = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
