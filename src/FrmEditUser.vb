''' <summary>
''' Changes the logged-in user's password (旧密码, 新密码, 确认密码) or, with EditName set, user name (新用户名).
''' </summary>
Public Class FrmEditUser
    ''' <summary>
    ''' Load reads this once to choose the mode, so it has to be set before ShowDialog; FrmMain sets
    ''' it to True only for the rename item.
    ''' </summary>
    Public EditName As Boolean

    Private Sub FrmEditUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadFont()
        For Each c As Control In Me.Controls
            c.Font = MyFont.FontCN16
        Next
        btnOK.Text = GetLangStr(LangStr.确定)
        btnCancel.Text = GetLangStr(LangStr.取消)
        If EditName Then
            Me.Text = GetLangStr(LangStr.修改用户名)
            lbl1.Text = GetLangStr(LangStr.新用户名)
            ' In rename mode the first box shows plain text, and the other two rows are hidden
            ' because ChangeName reads only txt1.
            txt1.PasswordChar = Nothing
            lbl2.Visible = False : txt2.Visible = False
            lbl3.Visible = False : txt3.Visible = False
        Else
            Me.Text = GetLangStr(LangStr.修改密码)
            lbl1.Text = GetLangStr(LangStr.旧密码)
            lbl2.Text = GetLangStr(LangStr.新密码)
            lbl3.Text = GetLangStr(LangStr.确认密码)
        End If
    End Sub

    ''' <summary>
    ''' Sets the logged-in user's password; returns "" when saved, else the message to show.
    ''' </summary>
    Friend Function ChangePassword(ByVal oldPwd As String, ByVal newPwd As String, ByVal confirmPwd As String) As String
        ' The checks run in order, and the first failure returns its message before anything is
        ' written. The old password is compared with the cached User.password, not with the
        ' database.
        If oldPwd <> User.password Then Return GetLangStr(LangStr.密码不正确)
        If newPwd.Length = 0 Then Return GetLangStr(LangStr.密码不能为空)
        If newPwd <> confirmPwd Then Return GetLangStr(LangStr.密码不一致)
        ' User.password is changed only after the update reports at least one row, so a failed
        ' write leaves the memory and the table as they were.
        If SQLiteHelper.ExecuteParams("update tuser set password=? where id=?", newPwd, User.id) <= 0 Then Return GetLangStr(LangStr.修改失败)
        User.password = newPwd
        Return ""
    End Function

    ''' <summary>
    ''' Renames the logged-in user; returns "" when saved, else the message to show.
    ''' </summary>
    Friend Function ChangeName(ByVal newName As String) As String
        newName = newName.Trim
        If newName.Length = 0 Then Return GetLangStr(LangStr.用户名不能为空)
        ' The query leaves out the user's own id, so saving the current name again passes the
        ' check.
        If SQLiteHelper.QueryParams("select id from tuser where name=? and id<>?", newName, User.id).Rows.Count > 0 Then Return GetLangStr(LangStr.该用户名已存在)
        If SQLiteHelper.ExecuteParams("update tuser set name=? where id=?", newName, User.id) <= 0 Then Return GetLangStr(LangStr.修改失败)
        User.name = newName
        ' The main window's user label is kept in step with the new name, as FrmLogin does at
        ' login.
        FrmMain.lblUserName.Text = newName
        Return ""
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both functions return "" on success. Any other text is shown and the dialog stays open
        ' for another try.
        Dim msg As String = If(EditName, ChangeName(txt1.Text), ChangePassword(txt1.Text, txt2.Text, txt3.Text))
        If msg <> "" Then
            MsgInfo(msg)
        Else
            MsgInfo(GetLangStr(LangStr.修改成功), False, picTip.Ok)
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
