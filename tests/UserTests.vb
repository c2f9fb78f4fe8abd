''' <summary>
''' Checks login and changes of password and name through FrmLogin.CheckLogin and FrmEditUser
''' against the user table, and the role rule of PDRole. CheckLogin and the change methods return an
''' empty string on success and a language text on refusal. A successful login fills the shared
''' User, which the edit methods then act on. RoleRules logs in only by setting User fields and
''' resets loginOK in Finally.
''' </summary>
Public Class UserTests
    <Fact>
    Public Sub LoginRefusesWrongPasswordAndFillsUserOnRightOneThenPasswordChange()
        UseNewDatabase()
        InitUser()
        Dim login As New FrmLogin
        ' A wrong password leaves User.loginOK false.
        Assert.Equal(GetLangStr(ModPara.LangStr.用户名或密码不正确), login.CheckLogin("admin", "wrong"))
        Assert.False(User.loginOK)
        ' A name of a single space is refused as empty.
        Assert.Equal(GetLangStr(ModPara.LangStr.用户名不能为空), login.CheckLogin(" ", "123456"))
        Assert.Equal(GetLangStr(ModPara.LangStr.密码不能为空), login.CheckLogin("admin", ""))
        Assert.Equal("", login.CheckLogin("admin", "123456"))
        Assert.True(User.loginOK)
        Assert.Equal("admin", User.name)
        Assert.Equal(Enum_role.管理员, User.role)

        Dim edit As New FrmEditUser
        Assert.Equal(GetLangStr(ModPara.LangStr.密码不正确), edit.ChangePassword("bad", "abc", "abc"))
        Assert.Equal(GetLangStr(ModPara.LangStr.密码不一致), edit.ChangePassword("123456", "abc", "abd"))
        Assert.Equal("", edit.ChangePassword("123456", "abc", "abc"))
        InitUser()
        ' After the change, the old password 123456 no longer logs in and abc does.
        Assert.NotEqual("", login.CheckLogin("admin", "123456"))
        Assert.Equal("", login.CheckLogin("admin", "abc"))
    End Sub

    <Fact>
    Public Sub UserNameChangeRefusesTakenName()
        UseNewDatabase()
        ' An existing user named eng makes renaming the logged-in admin to eng a taken name.
        SQLiteHelper.ExecuteParams("insert into tuser (name, password, role) values (?, ?, ?)", "eng", "1", 1)
        Dim login As New FrmLogin
        Assert.Equal("", login.CheckLogin("admin", "123456"))
        Dim edit As New FrmEditUser
        Assert.Equal(GetLangStr(ModPara.LangStr.该用户名已存在), edit.ChangeName("eng"))
        Assert.Equal("", edit.ChangeName("boss"))
        Assert.Equal("boss", User.name)
        Assert.Equal(1, SQLiteHelper.QueryParams("select * from tuser where name=?", "boss").Rows.Count)
    End Sub

    <Theory>
    <InlineData(2, False, False)>
    <InlineData(1, True, False)>
    <InlineData(0, True, True)>
    Public Sub RoleRules(ByVal role As Integer, ByVal engineerAllowed As Boolean, ByVal adminAllowed As Boolean)
        User.loginOK = True
        User.role = CType(role, Enum_role)
        Try
            Dim asEngineer, asAdmin As Boolean
            Dim shown = AnswerDialogs(DialogResult.OK, Sub()
                                                           asEngineer = PDRole(Enum_role.工程师)
                                                           asAdmin = PDRole(Enum_role.管理员)
                                                       End Sub)
            Assert.Equal(engineerAllowed, asEngineer)
            Assert.Equal(adminAllowed, asAdmin)
            ' Each refused check shows one dialog, so role 2 sees two, role 1 sees one and role 0
            ' sees none.
            Assert.Equal(If(engineerAllowed, 0, 1) + If(adminAllowed, 0, 1), shown.Count)
        Finally
            User.loginOK = False
        End Try
    End Sub
End Class
