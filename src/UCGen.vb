''' <summary>
''' One tile per generator set, on the home page (live data from Gen, refreshed by Timer1) and in
''' design mode (Designmodel = True: no live data, a click opens the set's settings, picDel deletes
''' the tile). EditGenInfo is the working copy that design mode edits and UCDesign saves.
''' </summary>
Public Class UCGen
    Private _gen As Gen
    Public EditGenInfo As Gen._GenInfo
    Public Designmodel As Boolean
    Public FLastGen As Boolean
    ' What the layout shows, kept apart from Visible (which reads False while the page is hidden).
    Private showMains, showMainsATS, showBusATS As Boolean

    ''' <summary>
    ''' Assigning a set also takes a fresh copy of its GenInfo into EditGenInfo, so after a save
    ''' (which assigns the reloaded sets) the tile edits the stored values, Id included.
    ''' </summary>
    Public Property Gen() As Gen
        Get
            Return _gen
        End Get
        Set(ByVal value As Gen)
            _gen = value
            EditGenInfo = value.GenInfo
        End Set
    End Property

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadFont()
        lblGenName.Font = MyFont.FontCN16
        For Each lbl As Label In {lblVoltStr, lblCurStr, lblHzStr, lblOilPressStr, lblDCStr, lblMain, lblLoad, lblMainsATS, lblBusATS}
            lbl.Font = MyFont.FontCN13
        Next
        For Each lbl As Label In {lblVolt, lblCur, lblHz, lblOilPress, lblDC}
            lbl.Font = MyFont.FontEN14
            lbl.TextAlign = ContentAlignment.MiddleRight
        Next
        btnMore.Font = MyFont.FontCN14
        ' In design mode a click anywhere on the tile opens its settings, except on the delete
        ' picture.
        AddHandler Me.Click, AddressOf UCGen_Click
        For Each c As Control In Me.Controls
            If c IsNot picDel Then AddHandler c.Click, AddressOf UCGen_Click
        Next
    End Sub

    Private Sub Linguister()
        lblVoltStr.Text = GetLangStr(LangStr.线电压)
        lblCurStr.Text = GetLangStr(LangStr.电流)
        lblHzStr.Text = GetLangStr(LangStr.频率)
        lblOilPressStr.Text = GetLangStr(LangStr.机油压力)
        lblDCStr.Text = GetLangStr(LangStr.电池电压)
        lblMain.Text = GetLangStr(LangStr.市电)
        lblLoad.Text = GetLangStr(LangStr.负载)
        btnMore.Text = GetLangStr(LangStr.更多)
    End Sub

    Private Sub UCGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' The spacers were already set by Common.SetUCGenDisplay, so only the tile is laid out.
        LayoutTile()
        If Not Designmodel Then
            RefreshData()
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Lays the tile out for its model type (EditGenInfo.ModType) and its current width. Both
    ''' spacers are hidden here; Common.SetUCGenDisplay shows the ones needed after this call.
    ''' </summary>
    Public Sub SetUCDisplay()
        pnlEmptyLeft.Visible = False
        pnlEmptyRight.Visible = False
        LayoutTile()
    End Sub

    Private Sub LayoutTile()
        Dim w As Integer = Me.Width
        Dim cx As Integer = w \ 2
        Dim genType As EnumGenType = GetGenType(EditGenInfo.ModType)
        ' 普通机组 has its own mains and load; HGM9560 has the manual mains / bus switches.
        Dim hasMains As Boolean = (genType = EnumGenType.普通机组)
        Dim is9560 As Boolean = (genType = EnumGenType.HGM9560)
        showMains = hasMains
        showMainsATS = is9560 And EditGenInfo.MainsHandATSFlag = 1
        showBusATS = is9560 And EditGenInfo.BusATSHandFlag = 1
        picMain.Visible = hasMains
        lblMain.Visible = hasMains
        picMainClose.Visible = hasMains
        picLoad.Visible = hasMains
        lblLoad.Visible = hasMains
        picMainsATS.Visible = showMainsATS
        lblMainsATS.Visible = showMainsATS
        picBusATS.Visible = showBusATS
        lblBusATS.Visible = showBusATS

        picLoad.Left = cx - picLoad.Width \ 2
        lblLoad.Left = picLoad.Right + 2
        lblLoad.Top = picLoad.Top + 8
        lblLoad.Width = Math.Max(w - lblLoad.Left, 0)
        picMainClose.Left = (picMain.Right + picLoad.Left - picMainClose.Width) \ 2
        picBusATS.Left = cx - picBusATS.Width \ 2
        ' The switch labels keep clear of the line in the middle.
        lblMainsATS.Width = Math.Max(cx - 4, 0)
        lblBusATS.Left = cx + 4
        lblBusATS.Width = Math.Max(w - cx - 4, 0)
        lblBusATS.TextAlign = ContentAlignment.TopRight
        lblMainsATS.Text = EditGenInfo.MainsATS1 & IIf(EditGenInfo.MainsATS2 <> "", "/" & EditGenInfo.MainsATS2, "")
        lblBusATS.Text = EditGenInfo.ATSName
        ' The line joins the bus to the generator breaker; for a set with mains it starts at the
        ' load instead, so the set is not drawn on the common bus.
        pnlLine.Left = cx - pnlLine.Width \ 2
        pnlLine.Top = IIf(hasMains, picLoad.Bottom, pnlBus.Bottom)
        pnlLine.Height = picGenClose.Top - pnlLine.Top
        pnlLine.SendToBack()
        picGenClose.Left = cx - picGenClose.Width \ 2
        picGen.Left = cx - picGen.Width \ 2
        lblGenName.Width = w
        If Not Designmodel AndAlso Gen IsNot Nothing Then lblGenName.Text = Gen.GenInfo.Name
        picCricle.Width = Math.Max(w - 20, 0)
        For Each lbl As Label In {lblVoltStr, lblCurStr, lblHzStr, lblOilPressStr, lblDCStr}
            lbl.Width = Math.Max(cx - 6, 0)
        Next
        For Each lbl As Label In {lblVolt, lblCur, lblHz, lblOilPress, lblDC}
            lbl.Left = cx
            lbl.Width = Math.Max(cx - 6, 0)
        Next
        btnMore.Left = cx - btnMore.Width \ 2
        btnMore.Visible = Not Designmodel
        picDel.Left = w - picDel.Width - 4
        picDel.Visible = Designmodel
        If Designmodel Then
            picGen.Image = My.Resources.gen
            picGen.Tag = Nothing
        End If
        If Gen IsNot Nothing AndAlso picCricle.Width > 0 Then DrawGauge()
    End Sub

    Private Sub DrawGauge()
        Dim old As Image = picCricle.Image
        DrawCricle(picCricle, Gen)
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RefreshData()
    End Sub

    ''' <summary>
    ''' Shows Gen.DisplayData and Gen.ComStatus. Pictures are replaced only when their state changes
    ''' (the state is kept in Tag), since each My.Resources read makes a new image.
    ''' </summary>
    Private Sub RefreshData()
        If Gen Is Nothing Or Designmodel Then Exit Sub
        Dim dd As Gen._DisplayData = Gen.DisplayData
        lblGenName.Text = Gen.GenInfo.Name
        Dim state As Integer
        If Not Gen.ComStatus Then
            state = 0
        ElseIf dd.CommAlarm Then
            state = 1
        Else
            Select Case dd.RunStatus
                Case EnumRunStatus.停机报警
                    state = 2
                Case EnumRunStatus.警告报警
                    state = 3
                Case EnumRunStatus.正常运行
                    state = 4
                Case Else
                    state = 5
            End Select
        End If
        If Not state.Equals(picGen.Tag) Then
            picGen.Tag = state
            Select Case state
                Case 0
                    picGen.Image = My.Resources.genoffline
                Case 1
                    picGen.Image = My.Resources.comerr
                Case 2
                    picGen.Image = My.Resources.alarm
                Case 3
                    picGen.Image = My.Resources.warning
                Case 4
                    picGen.Image = My.Resources.run1
                Case Else
                    picGen.Image = My.Resources.gen
            End Select
        End If
        ' Offline, the breakers are drawn open.
        Dim genClose As Boolean = Gen.ComStatus And dd.GenCloseStatus
        SetSwitch(picGenClose, genClose)
        pnlLine.BackColor = IIf(genClose, Color.FromArgb(113, 251, 112), Color.Gray)
        If showMains Then
            SetSwitch(picMainClose, Gen.ComStatus And dd.MainCloseStatus)
            lblMain.ForeColor = IIf(Gen.ComStatus And dd.MainNormal, Color.FromArgb(113, 251, 112), Color.White)
        End If
        If showMainsATS Then
            Dim closed As Boolean = (Gen.GenInfo.MainsHandATSStatus = 1)
            If Not closed.Equals(picMainsATS.Tag) Then
                picMainsATS.Tag = closed
                picMainsATS.Image = IIf(closed, My.Resources.picmain, My.Resources.picmainhandOpen)
            End If
            lblMainsATS.Text = EditGenInfo.MainsATS1 & IIf(EditGenInfo.MainsATS2 <> "", "/" & EditGenInfo.MainsATS2, "") & vbCrLf & GetLangStr(IIf(closed, LangStr.市电手动开关_合闸, LangStr.市电手动开关_分闸))
        End If
        If showBusATS Then
            Dim closed As Boolean = (Gen.GenInfo.BusATSHandStatus = 1)
            If Not closed.Equals(picBusATS.Tag) Then
                picBusATS.Tag = closed
                picBusATS.Image = IIf(closed, My.Resources.switch_Close, My.Resources.atsopen)
            End If
            lblBusATS.Text = EditGenInfo.ATSName & vbCrLf & GetLangStr(IIf(closed, LangStr.母排手动开关_合闸, LangStr.母排手动开关_分闸))
        End If
        If Gen.GenInfo.ModType = EnumModType.HGM9560 Then
            lblVolt.Text = dd.市电UAB
            lblHz.Text = dd.市电频率
        Else
            lblVolt.Text = dd.发电UAB
            lblHz.Text = dd.发电频率
        End If
        lblCur.Text = dd.IA
        lblOilPress.Text = dd.机油压力
        lblDC.Text = dd.电池电压
        If picCricle.Width > 0 Then DrawGauge()
    End Sub

    Private Sub SetSwitch(ByVal pic As PictureBox, ByVal closed As Boolean)
        If closed.Equals(pic.Tag) Then Exit Sub
        pic.Tag = closed
        pic.Image = IIf(closed, My.Resources.switch_Close, My.Resources.switch)
    End Sub

    ''' <summary>
    ''' Toggles the manual mains switch; Update9560ATSStatus stores it.
    ''' </summary>
    Private Sub picMainsATS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMainsATS.Click
        If Designmodel Or Gen Is Nothing Then Exit Sub
        Gen.GenInfo.MainsHandATSStatus = IIf(Gen.GenInfo.MainsHandATSStatus = 1, 0, 1)
        Gen.Update9560ATSStatus()
        RefreshData()
    End Sub

    Private Sub picBusATS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBusATS.Click
        If Designmodel Or Gen Is Nothing Then Exit Sub
        Gen.GenInfo.BusATSHandStatus = IIf(Gen.GenInfo.BusATSHandStatus = 1, 0, 1)
        Gen.Update9560ATSStatus()
        RefreshData()
    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        If Designmodel Then Exit Sub
        ' A False result cancels the navigation.
        If Not (FrmMain.SetBtnSelected(Nothing)) Then Exit Sub
        Gen.gotoMoreInfo()
    End Sub

    ''' <summary>
    ''' Design mode: opens the settings dialog for this tile.
    ''' </summary>
    Private Sub UCGen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Designmodel Then Exit Sub
        ModDefine.EditUCGen = Me
        Using frm As New FrmGenSet
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Design mode: removes the tile after confirmation. A saved set (Id > 0) also loses its
    ''' tgensets row, and GenList is reloaded so the home page no longer shows it.
    ''' </summary>
    Private Sub picDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDel.Click
        If Common.MsgInfo(GetLangStr(LangStr.确定删除), True) <> DialogResult.OK Then Exit Sub
        If EditGenInfo.Id > 0 Then
            If SQLiteHelper.ExecuteParams("delete from tgensets where id=?", EditGenInfo.Id) > 0 Then
                Common.MsgInfo(GetLangStr(LangStr.删除成功), False, picTip.Ok)
                Common.LoadGenList()
            Else
                Common.MsgInfo(GetLangStr(LangStr.删除失败), False, picTip.警告)
                Exit Sub
            End If
        End If
        Me.Parent.Controls.Remove(Me)
        Me.Dispose()
    End Sub
End Class
