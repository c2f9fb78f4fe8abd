''' <summary>
''' Message dialog of Common.MsgInfo: the text, a picture, OK and an optional Cancel.
''' </summary>
Public Class FrmTip
    Private Sub FrmTip_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadFont()
        lblTip.Font = MyFont.FontCN16
        btnOK.Font = MyFont.FontCN14
        btnCancel.Font = MyFont.FontCN14
        btnOK.Text = GetLangStr(LangStr.确定)
        btnCancel.Text = GetLangStr(LangStr.取消)
        Me.Text = GetLangStr(LangStr.提示)
        ' Without Cancel, OK takes the middle.
        If Not btnCancel.Visible Then btnOK.Left = (Me.ClientSize.Width - btnOK.Width) \ 2
    End Sub
End Class
