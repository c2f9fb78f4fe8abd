' Builds a history view that plots up to eight data curves on a TeeChart ActiveX chart, with a
' second tab of detailed readings. The constructor binds each slot of the Cures array to its
' checkbox, combo box, min and max spinners, value list, chart series and Y axis, so later code
' can handle every curve by index 0 to 7. On Load the captions are localized, fonts are applied,
' cbogen is filled from GenList, the curve tab is shown, Timer1 is started and the chart's zoom,
' scroll and mouse events are wired. The remaining handlers give the buttons a one-pixel grow
' effect and switch between the curve-selection and detail tabs.
Partial Public Class UCHistory
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These fields come in groups of one panel and two labels. In each group Linguister gives the
    ''' even-numbered label a caption (Label84 becomes the phase B apparent power caption), and
    ''' InitFont gives the odd-numbered label the English font used for value text.
    ''' </summary>
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' The constructor reads series 0 to 7 and custom axes 1 to 7 from this chart, so it needs at
    ''' least eight series before any Cures slot is bound.
    ''' </summary>
    Friend WithEvents AxTChart1 As AxTeeChart.AxTChart

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Slot 0 gets no checkbox. Linguister captions Label5 as curve 1 and chk_n as curve n+1,
        ' so Cures(n).ChkBox lines up with chk_n for n from 1 to 7.
        Cures(1).ChkBox = chk_1
        Cures(2).ChkBox = chk_2
        Cures(3).ChkBox = chk_3
        Cures(4).ChkBox = chk_4
        Cures(5).ChkBox = chk_5
        Cures(6).ChkBox = chk_6
        Cures(7).ChkBox = chk_7

        ' Combo box numbers run one above the slot index: ComboBox1 feeds slot 0 and ComboBox8
        ' feeds slot 7.
        Cures(0).CbBox = ComboBox1
        Cures(1).CbBox = ComboBox2
        Cures(2).CbBox = ComboBox3
        Cures(3).CbBox = ComboBox4
        Cures(4).CbBox = ComboBox5
        Cures(5).CbBox = ComboBox6
        Cures(6).CbBox = ComboBox7
        Cures(7).CbBox = ComboBox8

        ' Spinner names encode the slot index followed by 1 for the minimum or 2 for the maximum.
        ' For example, slot 3 uses nud_31 as its minimum and nud_32 as its maximum.
        Cures(0).NumMin = nud_01
        Cures(1).NumMin = nud_11
        Cures(2).NumMin = nud_21
        Cures(3).NumMin = nud_31
        Cures(4).NumMin = nud_41
        Cures(5).NumMin = nud_51
        Cures(6).NumMin = nud_61
        Cures(7).NumMin = nud_71

        Cures(0).NumMax = nud_02
        Cures(1).NumMax = nud_12
        Cures(2).NumMax = nud_22
        Cures(3).NumMax = nud_32
        Cures(4).NumMax = nud_42
        Cures(5).NumMax = nud_52
        Cures(6).NumMax = nud_62
        Cures(7).NumMax = nud_72

        AxTChart1.Legend.Visible = False
        ' Each slot gets a fresh empty value list and chart series i with its points cleared. The
        ' series title is copied from the combo box text at construction time, so later combo
        ' changes do not retitle the series through this code.
        For i As Integer = 0 To 7
            Cures(i).DataList = New List(Of Double)
            Cures(i).Series = AxTChart1.Series(i)
            Cures(i).Series.Title = Cures(i).CbBox.Text
            Cures(i).Series.Clear()
            ' Only series 0 starts active, on the chart's left axis. Every other series starts
            ' inactive on its own custom axis Custom(i), so showing another curve means activating
            ' its series.
            If i = 0 Then
                Cures(i).Series.Active = True
                Cures(i).AxisY = AxTChart1.Axis.Left
            Else
                Cures(i).Series.Active = False
                Cures(i).AxisY = AxTChart1.Axis.Custom(i)
            End If
            ' Every axis, the custom ones included, starts with the range held by nud_01 and
            ' nud_02, which are slot 0's spinners, rather than the slot's own pair.
            Cures(i).AxisY.SetMinMax(CDbl(nud_01.Value), CDbl(nud_02.Value))
        Next
        ' AdjustAxisLeft runs only after the loop, once every slot's AxisY has been assigned and
        ' ranged.
        AdjustAxisLeft()
        ' The tip label starts empty; the Load handler later replaces this with the localized
        ' no-record text.
        lblTip.Text = ""
        ' The four multipliers are added in ascending order, and index 0 ("1X") is selected.
        ' StepLen is set to 1 directly so that it agrees with that entry.
        ComboBox9.Items.Add("1X")
        ComboBox9.Items.Add("2X")
        ComboBox9.Items.Add("5X")
        ComboBox9.Items.Add("10X")
        ComboBox9.SelectedIndex = 0
        StepLen = 1
        FlowLayoutPanel1.Width = 222

    End Sub

#Region "语言"
    ''' <summary>
    ''' Every caption comes from GetLangStr with a LangStr key. Curve numbers are appended as plain
    ''' digits, so the captions read as curve 1 to 8 in any language.
    ''' </summary>
    Private Sub Linguister()

        Label1.Text = GetLangStr(LangStr.选择机组)

        Label3.Text = GetLangStr(LangStr.日期)
        Label4.Text = GetLangStr(LangStr.时间)

        btnSearch.Text = GetLangStr(LangStr.查询)
        Button1.Text = GetLangStr(LangStr.回放)
        Button5.Text = GetLangStr(LangStr.还原Y轴)


        Button2.Text = GetLangStr(LangStr.保存数据)
        Button6.Text = GetLangStr(LangStr.导入数据)
        Button3.Text = GetLangStr(LangStr.保存图片)

        lblTip.Text = GetLangStr(LangStr.无记录)

        UC_Mylabel1.Text = GetLangStr(LangStr.选择曲线)
        UC_Mylabel2.Text = GetLangStr(LangStr.详细信息)

        Label5.Text = GetLangStr(LangStr.曲线) & "1"
        chk_1.Text = GetLangStr(LangStr.曲线) & "2"
        chk_2.Text = GetLangStr(LangStr.曲线) & "3"
        chk_3.Text = GetLangStr(LangStr.曲线) & "4"
        chk_4.Text = GetLangStr(LangStr.曲线) & "5"
        chk_5.Text = GetLangStr(LangStr.曲线) & "6"
        chk_6.Text = GetLangStr(LangStr.曲线) & "7"
        chk_7.Text = GetLangStr(LangStr.曲线) & "8"


        Label79.Text = GetLangStr(LangStr.报警)

        ' Only the caption labels are set here; their paired value labels keep whatever text other
        ' code writes into them.
        Label100.Text = GetLangStr(LangStr.时间)
        Label35.Text = GetLangStr(LangStr.转速)
        Label37.Text = GetLangStr(LangStr.温度)
        Label39.Text = GetLangStr(LangStr.机油压力)
        Label41.Text = GetLangStr(LangStr.燃油位)
        Label43.Text = GetLangStr(LangStr.可编程传感器1)
        Label45.Text = GetLangStr(LangStr.可编程传感器2)
        Label47.Text = GetLangStr(LangStr.电池电压)

        Label69.Text = GetLangStr(LangStr.A相有功功率)
        Label71.Text = GetLangStr(LangStr.B相有功功率)
        Label73.Text = GetLangStr(LangStr.C相有功功率)
        Label75.Text = GetLangStr(LangStr.A相无功功率)
        Label77.Text = GetLangStr(LangStr.B相无功功率)
        Label80.Text = GetLangStr(LangStr.C相无功功率)
        Label82.Text = GetLangStr(LangStr.A相视在功率)
        Label84.Text = GetLangStr(LangStr.B相视在功率)
        Label86.Text = GetLangStr(LangStr.C相视在功率)
        Label88.Text = GetLangStr(LangStr.A相功率因数)
        Label90.Text = GetLangStr(LangStr.B相功率因数)
        Label92.Text = GetLangStr(LangStr.C相功率因数)
        Label94.Text = GetLangStr(LangStr.总有功功率)
        Label96.Text = GetLangStr(LangStr.总无功功率)
        Label98.Text = GetLangStr(LangStr.总视在功率)


        ' The alarm indicator's inner label starts with the no-alarm text until other code changes
        ' it.
        FAlarmLbl1.lbl.Text = GetLangStr(LangStr.无报警)

    End Sub
#End Region

    ''' <summary>
    ''' The order matters: captions are localized before fonts are applied, and Common.LoadFont is
    ''' called before InitFont reads the MyFont members.
    ''' </summary>
    Private Sub UCHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ' The date picker starts at the current date and time each time the control loads.
        DateTimePicker1.Value = Now
        Call Common.LoadFont()
        Call InitFont()

        ' -----------------加载机组----------------------------
        cbogen.Items.Clear()
        ' Names are added in GenList order, so combo index i refers to GenList(i).
        For Each oGen As Gen In GenList
            cbogen.Items.Add(oGen.GenInfo.Name)
        Next
        ' Setting SelectedIndex to 0 on an empty ComboBox throws, so with no generators the combo
        ' is left with no selection.
        If GenList.Count > 0 Then
            cbogen.SelectedIndex = 0
        End If
        ' This reproduces the state UC_Mylabel1_Click sets, except that TabControl1's selected tab
        ' is left as it is.
        UC_Mylabel1.Selected = True
        Panel4.Visible = True
        AxTChart1.Visible = True
        Timer1.Enabled = True

        ' The chart's undo-zoom, zoom, scroll and mouse-down events reach their handlers only from
        ' this point on, so none of them are handled during construction.
        AddHandler AxTChart1.OnUndoZoom, AddressOf AxTChart1_OnUndoZoom
        AddHandler AxTChart1.OnZoom, AddressOf AxTChart1_OnZoom
        AddHandler AxTChart1.OnScroll, AddressOf AxTChart1_OnScroll
        AddHandler AxTChart1.OnMouseDown, AddressOf AxTChart1_OnMouseDown

    End Sub

    ''' <summary>
    ''' Chinese-text fonts go to captions and buttons, and English fonts go to numeric fields and
    ''' value labels. For example, caption Label35 gets FontCN12 while its value label Label36 gets
    ''' FontEN12.
    ''' </summary>
    Private Sub InitFont()
        Me.Label1.Font = MyFont.FontCN14
        Me.cbogen.Font = MyFont.FontCN14

        Me.Label3.Font = MyFont.FontCN14
        Me.Label4.Font = MyFont.FontCN14
        Me.btnSearch.Font = MyFont.FontCN14
        Me.lblTip.Font = MyFont.FontCN14

        ' The date picker uses a Chinese font at size 13. The two time pickers share the English
        ' size 12 font used by the spinners.
        Me.DateTimePicker1.Font = MyFont.FontCN13
        Me.DateTimePicker2.Font = MyFont.FontEN12
        Me.DateTimePicker3.Font = MyFont.FontEN12

        Me.Button1.Font = MyFont.FontCN14
        Me.Button2.Font = MyFont.FontCN14
        Me.Button3.Font = MyFont.FontCN14
        Me.Button5.Font = MyFont.FontCN14
        Me.Button6.Font = MyFont.FontCN14

        Me.UC_Mylabel1.Font = MyFont.FontCN14
        Me.UC_Mylabel2.Font = MyFont.FontCN14

        Me.Label5.Font = MyFont.FontCN14
        Me.chk_1.Font = MyFont.FontCN14
        Me.chk_2.Font = MyFont.FontCN14
        Me.chk_3.Font = MyFont.FontCN14
        Me.chk_4.Font = MyFont.FontCN14
        Me.chk_5.Font = MyFont.FontCN14
        Me.chk_6.Font = MyFont.FontCN14
        Me.chk_7.Font = MyFont.FontCN14

        Me.ComboBox1.Font = MyFont.FontCN12
        Me.ComboBox2.Font = MyFont.FontCN12
        Me.ComboBox3.Font = MyFont.FontCN12
        Me.ComboBox4.Font = MyFont.FontCN12
        Me.ComboBox5.Font = MyFont.FontCN12
        Me.ComboBox6.Font = MyFont.FontCN12
        Me.ComboBox7.Font = MyFont.FontCN12
        Me.ComboBox8.Font = MyFont.FontCN12


        Me.nud_01.Font = MyFont.FontEN12
        Me.nud_02.Font = MyFont.FontEN12
        Me.nud_11.Font = MyFont.FontEN12
        Me.nud_12.Font = MyFont.FontEN12
        Me.nud_21.Font = MyFont.FontEN12
        Me.nud_22.Font = MyFont.FontEN12
        Me.nud_31.Font = MyFont.FontEN12
        Me.nud_32.Font = MyFont.FontEN12
        Me.nud_41.Font = MyFont.FontEN12
        Me.nud_42.Font = MyFont.FontEN12
        Me.nud_51.Font = MyFont.FontEN12
        Me.nud_52.Font = MyFont.FontEN12
        Me.nud_61.Font = MyFont.FontEN12
        Me.nud_62.Font = MyFont.FontEN12
        Me.nud_71.Font = MyFont.FontEN12
        Me.nud_72.Font = MyFont.FontEN12

        ' The alarm heading gets the largest font, FontCN16.
        Me.Label79.Font = MyFont.FontCN16

        Me.Label100.Font = MyFont.FontCN12
        Me.Label6.Font = MyFont.FontCN12
        Me.Label9.Font = MyFont.FontCN12
        Me.Label11.Font = MyFont.FontCN12

        Me.Label15.Font = MyFont.FontCN12
        Me.Label17.Font = MyFont.FontCN12
        Me.Label19.Font = MyFont.FontCN12
        Me.Label21.Font = MyFont.FontCN12
        Me.Label23.Font = MyFont.FontCN12
        Me.Label25.Font = MyFont.FontCN12
        Me.Label27.Font = MyFont.FontCN12
        Me.Label29.Font = MyFont.FontCN12
        Me.Label31.Font = MyFont.FontCN12
        Me.Label33.Font = MyFont.FontCN12
        Me.Label35.Font = MyFont.FontCN12
        Me.Label37.Font = MyFont.FontCN12
        Me.Label39.Font = MyFont.FontCN12
        Me.Label41.Font = MyFont.FontCN12
        Me.Label43.Font = MyFont.FontCN12
        Me.Label45.Font = MyFont.FontCN12
        Me.Label47.Font = MyFont.FontCN12

        Me.Label49.Font = MyFont.FontCN12
        Me.Label51.Font = MyFont.FontCN12
        Me.Label53.Font = MyFont.FontCN12
        Me.Label55.Font = MyFont.FontCN12
        Me.Label57.Font = MyFont.FontCN12
        Me.Label59.Font = MyFont.FontCN12
        Me.Label61.Font = MyFont.FontCN12
        Me.Label63.Font = MyFont.FontCN12
        Me.Label65.Font = MyFont.FontCN12
        Me.Label67.Font = MyFont.FontCN12
        Me.Label69.Font = MyFont.FontCN12
        Me.Label71.Font = MyFont.FontCN12
        Me.Label73.Font = MyFont.FontCN12
        Me.Label75.Font = MyFont.FontCN12
        Me.Label77.Font = MyFont.FontCN12
        Me.Label80.Font = MyFont.FontCN12
        Me.Label82.Font = MyFont.FontCN12
        Me.Label84.Font = MyFont.FontCN12
        Me.Label86.Font = MyFont.FontCN12
        Me.Label88.Font = MyFont.FontCN12
        Me.Label90.Font = MyFont.FontCN12
        Me.Label92.Font = MyFont.FontCN12
        Me.Label94.Font = MyFont.FontCN12
        Me.Label96.Font = MyFont.FontCN12
        Me.Label98.Font = MyFont.FontCN12

        ' Label99 is the value partner of the time caption Label100, following the same
        ' caption/value pairing as the other label pairs.
        Me.Label99.Font = MyFont.FontEN12
        Me.Label7.Font = MyFont.FontEN12
        Me.Label8.Font = MyFont.FontEN12

        Me.Label10.Font = MyFont.FontEN12
        Me.Label14.Font = MyFont.FontEN12
        Me.Label16.Font = MyFont.FontEN12
        Me.Label18.Font = MyFont.FontEN12
        Me.Label20.Font = MyFont.FontEN12
        Me.Label22.Font = MyFont.FontEN12
        Me.Label24.Font = MyFont.FontEN12
        Me.Label26.Font = MyFont.FontEN12
        Me.Label28.Font = MyFont.FontEN12
        Me.Label30.Font = MyFont.FontEN12
        Me.Label32.Font = MyFont.FontEN12
        Me.Label34.Font = MyFont.FontEN12
        Me.Label36.Font = MyFont.FontEN12
        Me.Label38.Font = MyFont.FontEN12
        Me.Label40.Font = MyFont.FontEN12
        Me.Label42.Font = MyFont.FontEN12
        Me.Label44.Font = MyFont.FontEN12
        Me.Label46.Font = MyFont.FontEN12
        Me.Label48.Font = MyFont.FontEN12

        Me.Label50.Font = MyFont.FontEN12
        Me.Label52.Font = MyFont.FontEN12
        Me.Label54.Font = MyFont.FontEN12
        Me.Label56.Font = MyFont.FontEN12
        Me.Label58.Font = MyFont.FontEN12
        Me.Label60.Font = MyFont.FontEN12

        Me.Label62.Font = MyFont.FontEN12
        Me.Label64.Font = MyFont.FontEN12
        Me.Label66.Font = MyFont.FontEN12
        Me.Label68.Font = MyFont.FontEN12
        Me.Label70.Font = MyFont.FontEN12
        Me.Label72.Font = MyFont.FontEN12
        Me.Label74.Font = MyFont.FontEN12
        Me.Label76.Font = MyFont.FontEN12
        Me.Label78.Font = MyFont.FontEN12

        Me.Label81.Font = MyFont.FontEN12
        Me.Label83.Font = MyFont.FontEN12
        Me.Label85.Font = MyFont.FontEN12
        Me.Label87.Font = MyFont.FontEN12
        Me.Label89.Font = MyFont.FontEN12
        Me.Label91.Font = MyFont.FontEN12
        Me.Label93.Font = MyFont.FontEN12
        Me.Label95.Font = MyFont.FontEN12

        Me.Label97.Font = MyFont.FontEN12
    End Sub

    ''' <summary>
    ''' Enter and MouseDown each grow the button by one pixel, and the handler below shrinks it on
    ''' Leave and MouseUp. A press traced through this pair goes from width 80 to 81 on enter, 82 on
    ''' down, 81 on up and back to 80 on leave. The size returns to where it started only when every
    ''' grow is matched by a shrink.
    ''' </summary>
    Private Sub btnSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.MouseEnter, btnSearch.MouseDown
        btnSearch.Width = btnSearch.Width + 1
        btnSearch.Height = btnSearch.Height + 1
    End Sub

    ''' <summary>
    ''' This undoes one step of the one-pixel growth added by the enter/down handler above.
    ''' </summary>
    Private Sub btnSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.MouseLeave, btnSearch.MouseUp
        btnSearch.Width = btnSearch.Width - 1
        btnSearch.Height = btnSearch.Height - 1
    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button1.MouseDown
        Button1.Width = Button1.Width + 1
        Button1.Height = Button1.Height + 1
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button1.MouseUp
        Button1.Width = Button1.Width - 1
        Button1.Height = Button1.Height - 1
    End Sub
    ''' <summary>
    ''' These handlers follow the same paired grow and shrink rule as btnSearch.
    ''' </summary>
    Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter, Button2.MouseDown
        Button2.Width = Button2.Width + 1
        Button2.Height = Button2.Height + 1
    End Sub

    Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave, Button2.MouseUp
        Button2.Width = Button2.Width - 1
        Button2.Height = Button2.Height - 1
    End Sub
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter, Button3.MouseDown
        Button3.Width = Button3.Width + 1
        Button3.Height = Button3.Height + 1
    End Sub

    Private Sub Button3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseLeave, Button3.MouseUp
        Button3.Width = Button3.Width - 1
        Button3.Height = Button3.Height - 1
    End Sub



    ''' <summary>
    ''' These handlers follow the same paired grow and shrink rule as btnSearch.
    ''' </summary>
    Private Sub Button5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseEnter, Button5.MouseDown
        Button5.Width = Button5.Width + 1
        Button5.Height = Button5.Height + 1
    End Sub

    Private Sub Button5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseLeave, Button5.MouseUp
        Button5.Width = Button5.Width - 1
        Button5.Height = Button5.Height - 1
    End Sub

    Private Sub Button6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.MouseEnter, Button6.MouseDown
        Button6.Width = Button6.Width + 1
        Button6.Height = Button6.Height + 1
    End Sub

    Private Sub Button6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.MouseLeave, Button6.MouseUp
        Button6.Width = Button6.Width - 1
        Button6.Height = Button6.Height - 1
    End Sub

    ''' <summary>
    ''' The two header labels act as tabs. Exactly one is marked Selected, and it matches the page
    ''' shown in TabControl1.
    ''' </summary>
    Private Sub UC_Mylabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UC_Mylabel1.Click
        UC_Mylabel1.Selected = True
        UC_Mylabel2.Selected = False
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' This switches to the detail page by clearing the first label's selection and marking the
    ''' second.
    ''' </summary>
    Private Sub UC_Mylabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UC_Mylabel2.Click
        UC_Mylabel1.Selected = False
        UC_Mylabel2.Selected = True
        TabControl1.SelectedTab = TabPage2
        ' The splitter-moved handler is called directly with Nothing for both the sender and the
        ' event arguments, so it must not read either one.
        Splitter1_SplitterMoved(Nothing, Nothing)
    End Sub

End Class
