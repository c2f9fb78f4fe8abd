''' <summary>
''' Message dialog of Common.MsgInfo1: a title and a text with OK.
''' </summary>
Public Class FrmTip1
    Public Sub New()
        InitializeComponent()
        ' MsgInfo1 keeps this title when it is given none.
        lblTitle.Text = GetLangStr(LangStr.提示)
    End Sub

    Private Sub FrmTip1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadFont()
        lblTitle.Font = MyFont.FontCN18
        lblTip.Font = MyFont.FontCN16
        btnOK.Font = MyFont.FontCN14
        btnOK.Text = GetLangStr(LangStr.确定)
        Me.Text = lblTitle.Text
    End Sub
End Class
