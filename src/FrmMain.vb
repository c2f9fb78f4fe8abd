''' <summary>
''' The main window: title and logo, the user area, the left navigation and the panel that shows one
''' screen at a time. Its Load is the program's start.
''' </summary>
Public Class FrmMain
    Private navButtons() As FButton

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The database first: InitSystem reads tparameter and LoadGenList reads tgensets.
        SQLiteHelper.InitDB()
        InitSystem()
        InitFont()
        LoadFont()
        InitUser()
        LoadGenList()
        Dim historyThread As New Threading.Thread(AddressOf SaveHistoryData)
        historyThread.IsBackground = True
        historyThread.Start()

        Me.Text = SysPara.title
        lblTitle.Text = SysPara.title
        lblTitle.Font = MyFont.FontCN30
        lblUserName.Font = MyFont.FontCN14
        picLogo.Image = SysPara.logo
        navButtons = {btnHome, btnComSet, btnDesign, btnHistory}
        btnHome.FText = GetLangStr(LangStr.首页)
        btnHome.FImage = My.Resources.home
        btnComSet.FText = GetLangStr(LangStr.通讯设置)
        btnComSet.FImage = My.Resources.communication
        btnDesign.FText = GetLangStr(LangStr.设计模式)
        btnDesign.FImage = My.Resources.gen
        btnHistory.FText = GetLangStr(LangStr.历史记录)
        btnHistory.FImage = My.Resources.search16px
        tsmLogin.Text = GetLangStr(LangStr.登录)
        tsmExit.Text = GetLangStr(LangStr.退出登录)
        tsmEditPassword.Text = GetLangStr(LangStr.修改密码)
        tsmEditUsername.Text = GetLangStr(LangStr.修改用户名)
        SetNavFold(SysPara.navflod = EnumYesOrNo.是)
        SetBtnSelected(btnHome)
        AddUCtoPanel(New UCHome)
    End Sub

    ''' <summary>
    ''' Shows uc in the main panel in place of the screen before, which is disposed.
    ''' </summary>
    Public Sub AddUCtoPanel(ByVal uc As UserControl)
        For Each old As Control In pnlMain.Controls.Cast(Of Control).ToArray
            pnlMain.Controls.Remove(old)
            old.Dispose()
        Next
        uc.Dock = DockStyle.Fill
        pnlMain.Controls.Add(uc)
    End Sub

    ''' <summary>
    ''' Marks btn as the selected navigation item (Nothing: none). Unsaved design changes are offered
    ''' for saving first; False means the user stays where he is.
    ''' </summary>
    Public Function SetBtnSelected(ByVal btn As FButton) As Boolean
        If ParaIFEdit Then
            If MsgInfo(GetLangStr(LangStr.参数已修改), True) <> DialogResult.OK Then Return False
            Select Case UCDesign.UCDMe.PDAndSaveUCGen()
                Case 0
                    Return False
                Case 2
                    MsgInfo(GetLangStr(LangStr.保存失败), False, picTip.警告)
                    Return False
            End Select
            ParaIFEdit = False
        End If
        For Each b As FButton In navButtons
            b.FSelected = b Is btn
        Next
        Return True
    End Function

    Private Sub SetNavFold(ByVal fold As Boolean)
        For Each b As FButton In navButtons
            b.FCollapsed = fold
        Next
        pnlNav.Width = btnHome.Width
    End Sub

    Private Sub btnHome_FClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.FClick
        If SetBtnSelected(btnHome) Then AddUCtoPanel(New UCHome)
    End Sub

    Private Sub btnComSet_FClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnComSet.FClick
        If Not PDRole(Enum_role.工程师) Then Exit Sub
        If SetBtnSelected(btnComSet) Then AddUCtoPanel(New UCComSet)
    End Sub

    Private Sub btnDesign_FClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesign.FClick
        If Not PDRole(Enum_role.工程师) Then Exit Sub
        If SetBtnSelected(btnDesign) Then AddUCtoPanel(New UCDesign)
    End Sub

    Private Sub btnHistory_FClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHistory.FClick
        If SetBtnSelected(btnHistory) Then AddUCtoPanel(New UCHistory)
    End Sub

    Private Sub picUserName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUserName.Click, lblUserName.Click
        cmsUser.Show(picUserName, New Point(0, picUserName.Height))
    End Sub

    Private Sub tsmLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmLogin.Click
        FrmLogin.ShowDialog()
    End Sub

    Private Sub tsmExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmExit.Click
        If MsgInfo(GetLangStr(LangStr.您确定要退出登录), True) = DialogResult.OK Then InitUser()
    End Sub

    Private Sub tsmEditPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEditPassword.Click
        Using frm As New FrmEditUser
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub tsmEditUsername_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEditUsername.Click
        Using frm As New FrmEditUser
            frm.EditName = True
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The alarm sound loops while AlarmPlayFlag is set and SysPara.alarm is on, and stops when either clears.
    ''' </summary>
    Private Sub tmrSound_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSound.Tick
        Dim play As Boolean = AlarmPlayFlag And SysPara.alarm = EnumYesOrNo.是
        If play = AlarmPlaying Then Exit Sub
        AlarmPlaying = play
        Try
            If play Then SDPlayer.PlayLooping() Else SDPlayer.Stop()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
End Class
