' Builds a communication-settings dialog: the constructor sets fonts and fills the baud, stop-bit
' and port lists, and the Load handler sets the label text in the current language. Choosing an
' entry in cboPort calls setEnabled, which shows no detail fields, an IP address field, or the
' module address, baud and stop-bit fields, depending on the selected index. Several controls
' ignore the mouse wheel, so scrolling over the form does not change their values.
Imports System.IO.Ports
Imports GME6.ModDefine


Public Class FComSet
    Public Gen As Gen

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Call LoadFont()
        ' LoadFont is called first, before any MyFont font is assigned to a control.
        lblName.Font = MyFont.FontCN15
        Label4.Font = MyFont.FontCN14
        Label5.Font = MyFont.FontCN14
        Label6.Font = MyFont.FontCN14
        Label7.Font = MyFont.FontCN14
        Label8.Font = MyFont.FontCN14
        cboPort.Font = MyFont.FontCN13
        nudModAddr.Font = MyFont.FontCN13
        cboBaud.Font = MyFont.FontCN13
        cboStopBit.Font = MyFont.FontCN13
        Button1.Font = MyFont.FontCN13

        cboBaud.Items.Clear()
        cboBaud.Items.AddRange(ComBaud)
        cboStopBit.Items.Clear()
        ' Stop bits are listed 2 then 1, so index 0 means 2 stop bits.
        cboStopBit.Items.Add(2)
        cboStopBit.Items.Add(1)

        ' Entries added by AddComboItem go ahead of the names from SerialPort.GetPortNames, so the
        ' system port names come after them in the list.
        Common.AddComboItem(cboPort, ComPort_C, ComPort_TW, ComPort_E)
        cboPort.Items.AddRange(SerialPort.GetPortNames)

    End Sub

    Private Sub Linguister()

        Label4.Text = ModToolFun.GetLangStr(LangStr.通讯端口)
        Button1.Text = ModToolFun.GetLangStr(LangStr.刷新端口)
        Label6.Text = ModToolFun.GetLangStr(LangStr.波特率)
        Label7.Text = ModToolFun.GetLangStr(LangStr.停止位)
        Label5.Text = ModToolFun.GetLangStr(LangStr.模块地址)

    End Sub

    Private Sub FComSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Linguister()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Common.AddComboItem(cboPort, ComPort_C, ComPort_TW, ComPort_E)
        ' Refreshing appends the current system port names again after the AddComboItem entries.
        cboPort.Items.AddRange(SerialPort.GetPortNames)
    End Sub

    Private Sub cboPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPort.SelectedIndexChanged
        Call setEnabled(cboPort.SelectedIndex)
    End Sub

    Private Sub cboPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPort.Click
        ' Clicking opens the list at once, and KeyPress below swallows typed keys, so a port can
        ' only be picked from the list.
        cboPort.DroppedDown = True
    End Sub

    Private Sub cboPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboPort.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Index 0 hides every detail row, and index 1 shows only the IP address row. Any other index,
    ''' including -1 when nothing is selected, shows the module address, baud and stop-bit rows.
    ''' </summary>
    Private Sub setEnabled(ByVal index As Integer)
        If index = 0 Then
            Label5.Visible = False        '模块地址
            nudModAddr.Visible = False
            Label6.Visible = False
            cboBaud.Visible = False
            Label7.Visible = False
            cboStopBit.Visible = False
            Label8.Visible = False
            IpAddr1.Visible = False
        ElseIf index = 1 Then
            Label5.Visible = False        '模块地址
            nudModAddr.Visible = False
            Label6.Visible = False
            cboBaud.Visible = False
            Label7.Visible = False
            cboStopBit.Visible = False
            Label8.Visible = True
            IpAddr1.Visible = True
            ' The IP row moves into the place of the hidden baud row, with the address box 4
            ' pixels above cboBaud's top.
            Label8.Top = Label6.Top
            IpAddr1.Top = cboBaud.Top - 4
        Else
            Label5.Visible = True        '模块地址
            nudModAddr.Visible = True
            Label6.Visible = True
            cboBaud.Visible = True
            Label7.Visible = True
            cboStopBit.Visible = True
            Label8.Visible = False
            IpAddr1.Visible = False
        End If

    End Sub

    Private Sub nudModAddr_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nudModAddr.MouseWheel
        ' WinForms passes HandledMouseEventArgs for MouseWheel, so this cast holds. Marking the
        ' event handled stops a wheel scroll from changing the value, and the handlers below do
        ' the same for the combo boxes.
        CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub


    Private Sub cboPort_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboPort.MouseWheel
        CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub cboBaud_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboBaud.MouseWheel
        CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub cboStopBit_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStopBit.MouseWheel
        CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub
End Class
