''' <summary>
''' 定制化的Button
''' </summary>
''' <remarks></remarks>
<Global.System.ComponentModel.DefaultEvent("FClick")> _
Public Class FButton
    ''' <summary>
    ''' 模式：更常规的居中展示的按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly normalW As Integer = 216
    ''' <summary>
    ''' 模式：没有文字的按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly collapsedW As Integer = 46
    ''' <summary>
    ''' 按钮图标
    ''' </summary>
    ''' <remarks></remarks>
    Dim _image As Image = My.Resources.home
    ''' <summary>
    ''' 文本
    ''' </summary>
    ''' <remarks></remarks>
    Dim _text As String = "首页"
    ''' <summary>
    ''' 是否折叠
    ''' </summary>
    ''' <remarks></remarks>
    Dim _collapsed As Boolean = False
    ''' <summary>
    ''' 选中状态
    ''' </summary>
    ''' <remarks></remarks>
    Dim _selected As Boolean = False

    ''' <summary>
    ''' 构造
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadFont()
        ' LoadFont is called before MyFont.FontCN14 is read, so the font is loaded by the time it
        ' is assigned to the label.
        lbl.Font = MyFont.FontCN14
    End Sub

    ''' <summary>
    ''' 进入后高亮
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Pic.MouseEnter, lbl.MouseEnter
        ' The hover highlight is only drawn when the button is not selected, so the selected
        ' background is never replaced by the hover one. The small variant is used when collapsed
        ' so the image fits the 46-pixel width instead of the 216-pixel one.
        If Not _selected Then
            If _collapsed Then
                Me.BackgroundImage = My.Resources.menumovesmall
            Else
                Me.BackgroundImage = My.Resources.menumove
            End If
        End If
    End Sub

    ''' <summary>
    ''' 离开后退出高亮
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Pic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, Pic.MouseLeave, lbl.MouseLeave
        ' Leaving clears the background only when not selected, so a selected button keeps its
        ' selected image. Pic and lbl are handled too, so moving between a child and the button
        ' fires a leave followed by an enter, which puts the highlight back.
        If Not _selected Then
            Me.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 按钮图标
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("按钮图标")> _
    Public Property FImage() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            ' Pic shows the stored image only because this setter copies it, so writing _image
            ' directly would leave the picture unchanged.
            Pic.Image = _image
        End Set
    End Property

    ''' <summary>
    ''' 文本
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("文本")> _
    Public Property FText() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
            ' As with FImage, lbl only shows the text because this setter copies it.
            lbl.Text = _text
        End Set
    End Property

    ''' <summary>
    ''' 是否折叠
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("是否折叠")> _
    Public Property FCollapsed() As Boolean
        Get
            Return _collapsed
        End Get
        Set(ByVal value As Boolean)
            ' Collapsing hides the label and shrinks the width from 216 to 46. The background is
            ' picked again from _selected so its size matches the new width, and an unselected
            ' button loses any hover highlight it had.
            _collapsed = value
            If _collapsed Then
                lbl.Visible = False
                Me.Width = collapsedW
                ' For example, a selected button that is collapsed goes from menusel to
                ' menuselsmall, and one that is expanded again goes back to menusel.
                If _selected Then
                    Me.BackgroundImage = My.Resources.menuselsmall
                Else
                    Me.BackgroundImage = Nothing
                End If
            Else
                lbl.Visible = True
                Me.Width = normalW
                If _selected Then
                    Me.BackgroundImage = My.Resources.menusel
                Else
                    Me.BackgroundImage = Nothing
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' 选中状态
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("选中状态")> _
    Public Property FSelected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            ' Deselecting clears the background even while the mouse is over the button, and the
            ' hover highlight only returns on the next MouseEnter.
            _selected = value
            If _selected Then
                If _collapsed Then
                    Me.BackgroundImage = My.Resources.menuselsmall
                Else
                    Me.BackgroundImage = My.Resources.menusel
                End If
            Else
                Me.BackgroundImage = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' FButton点击事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("FButton点击事件")> _
    Public Event FClick As EventHandler
    ''' <summary>
    ''' Clicks on Pic and lbl are forwarded as FClick too, so the sender that handlers receive may
    ''' be the child control rather than the FButton.
    ''' </summary>
    Private Sub FButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Pic.Click, lbl.Click
        RaiseEvent FClick(sender, e)
    End Sub
End Class
