''' <summary>
''' Shows a label and an arrow picture in front of a combo box as its visible face. Clicking either
''' one opens the list, and the arrow image flips between up and down as the list opens and closes.
''' A choice in the list copies the item's index into _selectIndex and its text into the label.
''' FText reads and sets that index, and it only updates the combo box and label once items have
''' been added through AddItem or AddRange.
''' </summary>
Public Class FCombobox
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadFont()
        Label1.Font = MyFont.FontCN16
        ComboBox1.Font = MyFont.FontCN16
    End Sub
    ''' <summary>
    ''' The FText setter and a choice made in the drop-down both write this field.
    ''' </summary>
    Private _selectIndex As Integer
    ''' <summary>
    ''' 选中的序号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("选中的序号")> _
    Public Property FText() As Integer
        Get
            Return _selectIndex
        End Get
        Set(ByVal value As Integer)
            ' The index is stored even when the list is empty, and in that case the combo box and
            ' label stay as they were. Setting SelectedIndex also raises SelectedIndexChanged,
            ' which writes the same field and label again.
            _selectIndex = value
            If ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = value
                Label1.Text = ComboBox1.Items(value).ToString
            End If
        End Set
    End Property

    ''' <summary>
    ''' 增加选项的内容
    ''' </summary>
    ''' <param name="item"></param>
    ''' <remarks></remarks>
    Public Sub AddItem(ByVal item)
        ComboBox1.Items.Add(item)
    End Sub
    ''' <summary>
    ''' 增加选项的内容
    ''' </summary>
    ''' <param name="item"></param>
    ''' <remarks></remarks>
    Public Sub AddRange(ByVal item() As Object)
        ComboBox1.Items.AddRange(item)
    End Sub
    ''' <summary>
    ''' 清空已有内容
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Clear()
        ' Only the items are removed, so _selectIndex and the label keep their last values.
        ComboBox1.Items.Clear()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ComboBox1.DroppedDown = True
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' This is how a user's choice reaches _selectIndex, which FText then returns.
        _selectIndex = ComboBox1.SelectedIndex
        Label1.Text = ComboBox1.SelectedItem.ToString
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ComboBox1.DroppedDown = True
    End Sub

    Private Sub ComboBox1_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDownClosed
        PictureBox1.Image = My.Resources.sortdown_16px
    End Sub

    Private Sub ComboBox1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown
        PictureBox1.Image = My.Resources.sortup_16px
    End Sub
End Class
