Imports GME6.ModDefine

Public Class FTextbox
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Call LoadFont()
        TextBox1.Font = MyFont.FontCN16
    End Sub

    <System.ComponentModel.Description("文本")> _
    Public Property FText() As String
        Get
            ' Returns the current text of TextBox1, including text typed by the user.
            Return TextBox1.Text
        End Get
        Set(ByVal value As String)
            TextBox1.Text = value
        End Set
    End Property
End Class
