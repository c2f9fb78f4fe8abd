' Shows each generator set as a UCGen card in a flow panel, lets the user add cards, and writes
' every card's settings back to the tgensets SQLite table. The constructor builds the cards from
' GenList. Saving first checks that cards sharing a serial COM port agree on baud and stop bits.
' It then inserts or updates one row per card in display order, reloads GenList and rebinds each
' card to the entry at the same position. Resize handlers keep card heights tied to the panel and,
' when autosize is on, spread card widths evenly.
Imports GME6.EnumClass
Imports GME6.ModPara
Imports GME6.FrmLogin
Imports GME6.ModToolFun
Imports System.Text
Imports GME6.Common

Public Class UCDesign
    ''' <summary>
    ''' Set only at the end of Load, so cards added by the constructor do not trigger width
    ''' adjustment in the ControlAdded handler.
    ''' </summary>
    Private isLoad As Boolean
    Private index% = 0
    ''' <summary>
    ''' Both shared fields are assigned in Load, so they stay Nothing until a first Load and then
    ''' point at the most recently loaded instance.
    ''' </summary>
    Public Shared UcgflpMain As FlowLayoutPanel
    Public Shared UCDMe As UCDesign
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' Builds one design-mode card per existing generator; the height is set after Add so it
        ' uses the panel's current height less a 20 pixel margin.
        For Each genItem As Gen In GenList
            Dim ug As New UCGen
            ug.Gen = genItem
            ug.lblGenName.Text = genItem.GenInfo.Name
            ug.Width = genItem.GenInfo.DisplayWidth
            ug.Designmodel = True
            Me.flpMain.Controls.Add(ug)
            ug.Height = flpMain.Height - 20
        Next

        ' pnlTop is moved inside pnlMain, placed in front at the top edge and starts hidden.
        pnlMain.Controls.Add(pnlTop)
        pnlTop.BringToFront()
        pnlTop.Top = 0
        pnlTop.Visible = False
    End Sub

    Private Sub Linguister()
        lblAlarm1.Text = GetLangStr(LangStr.报警信息)
        lblTitlekW.Text = GetLangStr(LangStr.母排总有功功率)
        lblTitlekvar.Text = GetLangStr(LangStr.母排总无功功率)
        btnAdd.Text = GetLangStr(LangStr.添加机组)
        btnSave.Text = GetLangStr(LangStr.保存设计)
    End Sub

    Private Sub UCDesign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Linguister()
        Common.LoadFont()
        lblAlarm1.Font = ModDefine.MyFont.FontCN16
        lblTitlekW.Font = ModDefine.MyFont.FontCN14
        lblTitlekvar.Font = ModDefine.MyFont.FontCN14
        btnAdd.Font = ModDefine.MyFont.FontCN14
        btnSave.Font = ModDefine.MyFont.FontCN14
        lblBuskW.Font = ModDefine.MyFont.FontEN14
        lblBuskvar.Font = ModDefine.MyFont.FontEN14
        UcgflpMain = flpMain
        UCDMe = Me
        Me.isLoad = True
        flpMain.Focus()
    End Sub
    ''' <summary>
    ''' Stays False until pnlMain first resizes, so flpMain_Resize does nothing before then even if
    ''' Load has run.
    ''' </summary>
    Dim flpFlag As Boolean = False
    Private Sub flpMain_Resize(sender As Object, e As EventArgs) Handles flpMain.Resize
        If Me.flpFlag And Me.isLoad Then
            Common.SetUCGenDisplay(Me.pnlTop, Me.flpMain, Me.pnlMain)
            For Each uc As Control In Me.flpMain.Controls
                uc.Height = flpMain.Height - 20
            Next
        End If
    End Sub

    ''' <summary>
    ''' Nudges the flow panel's height up and back by one pixel, leaving it unchanged. Resize events
    ''' raised during the nudge are skipped because flpFlag is False, and later flpMain resizes are
    ''' handled once it is set True.
    ''' </summary>
    Private Sub pnlMain_Resize(sender As Object, e As EventArgs) Handles pnlMain.Resize
        Me.flpFlag = False
        flpMain.Height += 1
        flpMain.Height -= 1
        Me.flpFlag = True
    End Sub

    ''' <summary>
    ''' Widening on enter or release and narrowing on leave or press gives hover feedback. A press
    ''' followed by a release cancels out.
    ''' </summary>
    Private Sub btnAdd_MouseEnter(sender As Object, e As EventArgs) Handles btnAdd.MouseEnter, btnAdd.MouseUp
        btnAdd.Width += 1
    End Sub

    Private Sub btnAdd_MouseLeave(sender As Object, e As EventArgs) Handles btnAdd.MouseLeave, btnAdd.MouseDown
        btnAdd.Width -= 1
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim ug As New UCGen
        Dim newGen As New HGM9510
        ' Prefixes the default name with the next position, e.g. with three cards present the new
        ' one's name starts with "4".
        newGen.GenInfo.Name = CStr(Me.flpMain.Controls.Count + 1) + newGen.GenInfo.Name
        newGen.GenInfo.ComPort = Common.GetLanStr(0, ModPara.ComPort_C, ModPara.ComPort_TW, ModPara.ComPort_E)
        ug.Gen = newGen
        ug.Designmodel = True
        ug.lblGenName.Text = newGen.GenInfo.Name
        Me.flpMain.Controls.Add(ug)
        ug.Height = flpMain.Height - 20
        ' Marks parameters as edited; a successful save through the button clears this flag again.
        ModDefine.ParaIFEdit = True
    End Sub

    Private Sub btnSave_MouseEnter(sender As Object, e As EventArgs) Handles btnSave.MouseEnter, btnSave.MouseUp
        btnSave.Width += 1
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave, btnSave.MouseDown
        btnSave.Width -= 1
    End Sub

    ''' <summary>
    ''' Handles both additions and removals, so the display layout is recalculated either way;
    ''' widths are adjusted only after Load.
    ''' </summary>
    Private Sub flpMain_ControlAdded(sender As Object, e As ControlEventArgs) Handles flpMain.ControlAdded, flpMain.ControlRemoved
        Common.SetUCGenDisplay(Me.pnlTop, Me.flpMain, Me.pnlMain)
        If Me.isLoad Then
            Me.AdustUCGWidth()
        End If
    End Sub

    ''' <summary>
    ''' If validation fails, PDCOM has already shown its own warning, so no further message is shown
    ''' here.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Me.PDCOM = False Then
            Exit Sub
        End If

        If Me.SaveUCGen() Then
            ParaIFEdit = False
            MsgInfo(GetLangStr(LangStr.保存成功), False, picTip.Ok)
        Else
            MsgInfo(GetLangStr(LangStr.保存失败), False, picTip.警告)
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when COM validation fails, 1 when saving succeeds and 2 when saving fails. Unlike
    ''' the button handler, it shows no result message and leaves ParaIFEdit untouched.
    ''' </summary>
    Public Function PDAndSaveUCGen() As Integer
        If Me.PDCOM = False Then
            Return 0
        End If

        If Me.SaveUCGen() Then
            Return 1
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Compares every pair of COM cards; each pair is visited in both orders. The first pair on the
    ''' same port with a different Band or BitStop triggers a warning naming both cards and returns
    ''' False. Every control in the panel is cast to UCGen, so the panel must hold only UCGen cards.
    ''' </summary>
    Private Function PDCOM() As Boolean
        For i As Integer = 0 To Me.flpMain.Controls.Count - 1
            Dim uc As UCGen = CType(Me.flpMain.Controls.Item(i), UCGen)
            If uc.EditGenInfo.ComType = EnumComType.COM Then
                '如果端口号使用的是COM，则查询有相同的COM，有则波特率和校验停止位必须一致
                For in2 As Integer = 0 To Me.flpMain.Controls.Count - 1
                    Dim uc2 As UCGen = CType(Me.flpMain.Controls.Item(in2), UCGen)
                    If uc2.EditGenInfo.ComType = EnumComType.COM Then
                        If uc IsNot uc2 Then
                            If uc.EditGenInfo.ComPort = uc2.EditGenInfo.ComPort Then
                                '端口相同
                                If uc.EditGenInfo.Band <> uc2.EditGenInfo.Band Or _
                                    uc.EditGenInfo.BitStop <> uc2.EditGenInfo.BitStop Then
                                    '比较波特率和停止位
                                    Common.MsgInfo(ModToolFun.GetLangStr(LangStr.相同的COM口波特率和停止位必须一致) + "<" + uc.EditGenInfo.Name + ">" + ModToolFun.GetLangStr(LangStr.和) + "<" + uc2.EditGenInfo.Name + ">", False, picTip.警告)
                                    Return False
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b; Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' 保存配置
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SaveUCGen() As Boolean
        ' Index -1 marks a card with no row yet, which gets an insert; other cards get an update
        ' matched by Id. Either path writes the card's current position plus one as its index. The
        ' loop stops at the first statement affecting no rows, and rows written before it stay
        ' written.
        For i As Integer = 0 To Me.flpMain.Controls.Count - 1
            Dim uc As UCGen = CType(Me.flpMain.Controls.Item(i), UCGen)
            Dim s As New StringBuilder()
            If uc.EditGenInfo.Index = -1 Then
                s.Append("insert into tgensets ('index','Modtype','Name','DisplayWidth','RateKw','ComType','ComPort','ModAddr','Band','BitStop','IP','MainsHandATSFlag','BusATSHandFlag','ATSName','MainsATS1','MainsATS2','Sensor1','Sensor2','Sensor1Type','Sensor2Type') values (")
                s.Append(CStr(i + 1) & "," & CInt(uc.EditGenInfo.ModType) & ",'" & SqlText(uc.EditGenInfo.Name) & "',")
                s.Append(uc.EditGenInfo.DisplayWidth & "," & uc.EditGenInfo.RatekW & ",")
                s.Append(CInt(uc.EditGenInfo.ComType) & ",'")
                s.Append(SqlText(uc.EditGenInfo.ComPort) & "'," & CStr(uc.EditGenInfo.ModAddr) & ",")
                s.Append(uc.EditGenInfo.Band & "," & CStr(uc.EditGenInfo.BitStop) & ",'")
                s.Append(SqlText(uc.EditGenInfo.IP) & "'," & CStr(uc.EditGenInfo.MainsHandATSFlag) & ",")
                s.Append(CStr(uc.EditGenInfo.BusATSHandFlag) & ",'" & SqlText(uc.EditGenInfo.ATSName) & "','")
                s.Append(SqlText(uc.EditGenInfo.MainsATS1) & "','" & SqlText(uc.EditGenInfo.MainsATS2) & "','")
                s.Append(SqlText(uc.EditGenInfo.Sensor1) & "','")
                s.Append(SqlText(uc.EditGenInfo.Sensor2) & "','")
                ' The sensor type values are placed inside quotes as text without passing through
                ' SqlText.
                s.Append(uc.EditGenInfo.Sensor1Type & "','")
                s.Append(uc.EditGenInfo.Sensor2Type & "')")
                Dim ires As Integer = SQLiteHelper.ExecuteNonQuery(s.ToString, Nothing, Nothing)
                If ires > 0 Then
                    uc.EditGenInfo.Index = i + 1
                Else
                    Return False
                End If
            Else
                s.Append("update tgensets set 'index'=" & CStr(i + 1) & ", 'Modtype'=" & CStr(CInt(uc.EditGenInfo.ModType)) & ",")
                s.Append("'Name'='" & SqlText(uc.EditGenInfo.Name) & "','DisplayWidth'=" & CStr(uc.EditGenInfo.DisplayWidth) & ",")
                s.Append("'RatekW'=" & CStr(uc.EditGenInfo.RatekW) & ",'ComType'=" & CStr(CInt(uc.EditGenInfo.ComType)) & ",")
                s.Append("'ComPort'='" & SqlText(uc.EditGenInfo.ComPort) & "',")
                s.Append("'ModAddr'=" & CStr(uc.EditGenInfo.ModAddr) & ",'Band'=" & CStr(uc.EditGenInfo.Band) & ",")
                s.Append("'BitStop'=" & CStr(uc.EditGenInfo.BitStop) & ",")
                s.Append("'IP'='" & SqlText(uc.EditGenInfo.IP) & "',")
                s.Append("'MainsHandATSFlag'=" & CStr(uc.EditGenInfo.MainsHandATSFlag) & ",")
                s.Append("'BusATSHandFlag'=" & CStr(uc.EditGenInfo.BusATSHandFlag) & ",")
                s.Append("'ATSName'='" & SqlText(uc.EditGenInfo.ATSName) & "',")

                s.Append("'MainsATS1'='" & SqlText(uc.EditGenInfo.MainsATS1) & "',")
                s.Append("'MainsATS2'='" & SqlText(uc.EditGenInfo.MainsATS2) & "',")
                s.Append("'Sensor1'='" & SqlText(uc.EditGenInfo.Sensor1) & "',")
                s.Append("'Sensor2'='" & SqlText(uc.EditGenInfo.Sensor2) & "',")
                s.Append("'Sensor1Type'='" & uc.EditGenInfo.Sensor1Type & "',")
                s.Append("'Sensor2Type'='" & uc.EditGenInfo.Sensor2Type & "' ")
                s.Append("where id=" & CStr(uc.EditGenInfo.Id))

                Dim iResult As Integer = SQLiteHelper.ExecuteNonQuery(s.ToString, Nothing, Nothing)
                If iResult > 0 Then
                    uc.EditGenInfo.Index = i + 1
                Else
                    Return False
                End If
            End If
        Next
        ' Rebinding by position requires GenList(i) to correspond to the i-th card after the
        ' reload.
        Common.LoadGenList()
        For i As Integer = 0 To Me.flpMain.Controls.Count - 1
            Dim uc As UCGen = CType(Me.flpMain.Controls.Item(i), UCGen)
            uc.Gen = GenList(i)
        Next
        Common.SetUCGenDisplay(Me.pnlTop, Me.flpMain, Me.pnlMain)
        Return True
    End Function

    Private Sub UCDesign_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Me.AdustUCGWidth()
    End Sub

    Private Sub AdustUCGWidth()
        Dim Width As Integer
        If SysPara.autosize = 1 Then
            If Me.flpMain.Controls.Count > 0 Then
                ' E.g. width 900 with 4 cards gives 225 each; with 8 cards, 112.5 rounds to 112
                ' and is raised to the 150 minimum.
                Width = CInt(Me.Width / Me.flpMain.Controls.Count)
                If Width < 150 Then Width = 150
                For Each uc As UCGen In Me.flpMain.Controls
                    uc.Width = Width
                Next
            End If
        End If
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim result As CreateParams = MyBase.CreateParams
            ' Adds the WS_EX_COMPOSITED extended style, so the control and its children paint
            ' double-buffered, which reduces flicker while cards are laid out.
            result.ExStyle = result.ExStyle Or &H2000000
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Giving the panel focus on hover lets mouse wheel input reach it without a click first.
    ''' </summary>
    Private Sub flpMain_MouseEnter(sender As Object, e As EventArgs) Handles flpMain.MouseEnter
        flpMain.Focus()
    End Sub

End Class
