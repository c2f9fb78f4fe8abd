Public Class FAlarmLbl
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadFont()
        ' Set after InitializeComponent, because lbl does not exist before it runs.
        lbl.Font = MyFont.FontCN14
    End Sub
End Class
