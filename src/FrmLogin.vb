''' <summary>
''' Login dialog: a user of tuser logs in; OK result = logged in, with ModDefine.User filled.
''' </summary>
Public Class FrmLogin
    Private Sub FrmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadFont()
        Me.Text = GetLangStr(LangStr.登录)
        lblName.Text = GetLangStr(LangStr.用户名)
        lblPassword.Text = GetLangStr(LangStr.密码)
        btnLogin.Text = GetLangStr(LangStr.登录)
        btnCancel.Text = GetLangStr(LangStr.取消)
        For Each c As Control In Me.Controls
            c.Font = MyFont.FontCN16
        Next
    End Sub

    Private Sub FrmLogin_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' FrmMain shows this same form instance each time, so the name typed before is kept and
        ' only the password is cleared.
        If Me.Visible Then txtPassword.Text = ""
    End Sub

    ''' <summary>
    ''' Checks name and password against tuser. On success fills User and returns ""; otherwise
    ''' returns the message to show.
    ''' </summary>
    Friend Function CheckLogin(ByVal name As String, ByVal password As String) As String
        ' The name is trimmed here and in the query, but the password is used exactly as typed.
        If name.Trim.Length = 0 Then Return GetLangStr(LangStr.用户名不能为空)
        If password.Length = 0 Then Return GetLangStr(LangStr.密码不能为空)
        ' One row must match both columns. A miss gives the same message whether the name or the
        ' password was wrong, and only the first matching row is used.
        Dim dt As DataTable = SQLiteHelper.QueryParams("select * from tuser where name=? and password=?", name.Trim, password)
        If dt.Rows.Count = 0 Then Return GetLangStr(LangStr.用户名或密码不正确)
        With User
            .loginOK = True
            .id = CInt(dt.Rows(0).Item("id"))
            .name = CStr(dt.Rows(0).Item("name"))
            .password = CStr(dt.Rows(0).Item("password"))
            ' The role column holds an integer that is cast to Enum_role.
            .role = CType(CInt(dt.Rows(0).Item("role")), Enum_role)
            .addtime = CStr(dt.Rows(0).Item("addtime"))
        End With
        Return ""
    End Function

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim msg As String = CheckLogin(txtName.Text, txtPassword.Text)
        If msg <> "" Then
            MsgInfo(msg)
            Exit Sub
        End If
        ' After a successful login the user area switches state: Login is disabled and logout,
        ' change password and change name are enabled.
        FrmMain.picUserName.Image = My.Resources.user_online
        FrmMain.lblUserName.Text = User.name
        FrmMain.tsmLogin.Enabled = False
        FrmMain.tsmExit.Enabled = True
        FrmMain.tsmEditPassword.Enabled = True
        FrmMain.tsmEditUsername.Enabled = True
        ' Setting DialogResult closes the modal dialog. On failure the code exits earlier, so the
        ' dialog stays open.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
