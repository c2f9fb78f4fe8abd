' Shows recorded controller history as a data table, a set of chart curves and an alarm list, and
' moves those records to and from CSV files. The records live in three parallel lists indexed by
' row: listDataX holds time labels, listTmpData holds arrays of 45 values, and ListAlarmStr holds
' slash-separated alarm text. Importing a CSV refills these lists and redraws the curves,
' exporting writes them back, and LoadValue shows a single row in the side panel. The generator
' picked in cbogen decides the row captions, which panels are visible and the names offered to the
' eight curve selectors. Timer1 runs the one-time setup and sets isLoad, and Timer2 plays the
' chart forward by StepLen records per tick.
Imports GME6.ModDefine
Imports GME6.ModToolFun
Imports System.IO


Partial Public Class UCHistory
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Per-curve state for the eight entries of Cures. DataList holds the plotted value of every
    ''' loaded record, CbBox picks which of the 45 record columns the curve shows, and ChkBox
    ''' decides whether curves 1 to 7 are drawn at all.
    ''' </summary>
    Private Structure _CureItem
        Dim DataList As List(Of Double)
        Dim PointTypeIndex As Integer
        Dim Series As TeeChart.ISeries
        Dim AxisY As TeeChart.IAxis
        Dim ChkBox As CheckBox
        Dim CbBox As ComboBox
        Dim DisplayDataArrY() As Double
        Dim NumMin As NumericUpDown
        Dim NumMax As NumericUpDown
    End Structure

    ''' <summary>
    ''' Fills the detail panel from row index of the three record lists. The index must be valid in
    ''' all three lists, and the value array at that row needs at least 45 entries, because columns
    ''' 0 to 44 are read with a fixed column-to-label mapping.
    ''' </summary>
    Private Sub LoadValue(ByVal index As Integer)
        Label99.Text = listDataX(index)

        Label7.Text = listTmpData(index)(0) & "V"
        Label8.Text = listTmpData(index)(1) & "V"
        Label10.Text = listTmpData(index)(2) & "V"
        Label14.Text = listTmpData(index)(3) & "V"
        Label16.Text = listTmpData(index)(4) & "V"
        Label18.Text = listTmpData(index)(5) & "V"
        Label20.Text = listTmpData(index)(6) & "°"
        Label22.Text = listTmpData(index)(7) & "°"
        Label24.Text = listTmpData(index)(8) & "°"
        Label26.Text = listTmpData(index)(9) & "Hz"
        Label28.Text = listTmpData(index)(10) & "A"
        Label30.Text = listTmpData(index)(11) & "A"
        Label32.Text = listTmpData(index)(12) & "A"
        Label34.Text = listTmpData(index)(13) & "r/min"
        Label36.Text = listTmpData(index)(14) & "°C"
        Label38.Text = listTmpData(index)(15) & "kPa"
        Label40.Text = listTmpData(index)(16) & "%"
        ' Columns 17 and 18, and later 39 to 41, are shown without a unit suffix.
        Label42.Text = listTmpData(index)(17)
        Label44.Text = listTmpData(index)(18)
        Label46.Text = listTmpData(index)(19) & "V"
        Label48.Text = listTmpData(index)(20) & "V"
        Label50.Text = listTmpData(index)(21) & "V"
        Label52.Text = listTmpData(index)(22) & "V"
        Label54.Text = listTmpData(index)(23) & "V"
        Label56.Text = listTmpData(index)(24) & "V"
        Label58.Text = listTmpData(index)(25) & "V"
        Label60.Text = listTmpData(index)(26) & "°"
        Label62.Text = listTmpData(index)(27) & "°"
        Label64.Text = listTmpData(index)(28) & "°"
        Label66.Text = listTmpData(index)(29) & "Hz"
        Label68.Text = listTmpData(index)(30) & "kW"
        Label70.Text = listTmpData(index)(31) & "kW"
        Label72.Text = listTmpData(index)(32) & "kW"
        Label74.Text = listTmpData(index)(33) & "kvar"
        Label76.Text = listTmpData(index)(34) & "kvar"
        Label78.Text = listTmpData(index)(35) & "kvar"
        Label81.Text = listTmpData(index)(36) & "kVA"
        Label83.Text = listTmpData(index)(37) & "kVA"
        Label85.Text = listTmpData(index)(38) & "kVA"
        Label87.Text = listTmpData(index)(39)
        Label89.Text = listTmpData(index)(40)
        Label91.Text = listTmpData(index)(41)
        Label93.Text = listTmpData(index)(42) & "kW"
        Label95.Text = listTmpData(index)(43) & "kvar"
        Label97.Text = listTmpData(index)(44) & "kVA"
        Dim SplitAlarm() As String
        ' Alarms for one record are stored as a single string joined with "/", so each piece
        ' becomes its own label in the alarm panel.
        SplitAlarm = Split(ListAlarmStr(index), "/")
        ' Clearing first keeps alarms from the previously shown record from staying in the list.
        flpAlarm.Controls.Clear()
        For Each a As String In SplitAlarm
            Dim Fa As New FAlarmLbl
            Fa.Width = 182
            ' Fixed width and minimum height keep each alarm on its own row of the flow panel.
            ' Splitter1_SplitterMoved later rescales these labels.
            Fa.MinimumSize = New Size(182, 19)
            Fa.lbl.Text = a
            flpAlarm.Controls.Add(Fa)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled at once so the setup below runs only once.
        Timer1.Enabled = False
        ' Passing False skips restoring each curve combo's old selection, because the lines that
        ' follow set the selections themselves.
        InitDataByContrType(False)

        ' Curve i starts on record column i, so the eight curves show columns 0 to 7 at first.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 1
        ComboBox3.SelectedIndex = 2
        ComboBox4.SelectedIndex = 3
        ComboBox5.SelectedIndex = 4
        ComboBox6.SelectedIndex = 5
        ComboBox7.SelectedIndex = 6
        ComboBox8.SelectedIndex = 7
        AxTChart1.Legend.Visible = True
        ' From here on, a change in cbogen rebuilds the curve lists. Before this, selection
        ' changes made during setup are ignored.
        isLoad = True

    End Sub

    Private Sub UCHistory_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Detaches the chart event handlers when the control is disposed. VB treats a new delegate
        ' for the same method and instance as equal, so these calls remove the handlers that were
        ' attached.
        RemoveHandler AxTChart1.OnUndoZoom, New System.EventHandler(AddressOf AxTChart1_OnUndoZoom)
        RemoveHandler AxTChart1.OnZoom, New System.EventHandler(AddressOf AxTChart1_OnZoom)
        RemoveHandler AxTChart1.OnScroll, New System.EventHandler(AddressOf AxTChart1_OnScroll)
        RemoveHandler AxTChart1.OnMouseDown, New AxTeeChart.ITChartEvents_OnMouseDownEventHandler(AddressOf AxTChart1_OnMouseDown)
    End Sub

    ''' <summary>
    ''' Starts or stops playback. hfFlag records whether Timer2 is running, and the button caption
    ''' switches between the two localized texts to match.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If hfFlag = False Then
            Timer2.Enabled = True
            Button1.Text = GetLangStr(LangStr.暂停)
            hfFlag = True
        Else
            Timer2.Enabled = False
            Button1.Text = GetLangStr(LangStr.回放)
            hfFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Each tick scrolls the bottom axis forward by StepLen points. Playback stops, and the button
    ''' resets, when there are too few records, the axis already reaches the last record, or the
    ''' scroll bar is at its limit.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' This test reduces to more than 100 records. A shorter set fits in the 100-point window
        ' that import sets up, so there is nothing to scroll.
        If Cures(0).DataList.Count > 0 And Cures(0).DataList.Count > 100 Then
            If AxTChart1.Axis.Bottom.Maximum < Cures(0).DataList.Count Then
                If Not HScrollBar1.Value > HScrollBar1.Maximum Then
                    AxTChart1.Axis.Bottom.Scroll(StepLen, False)
                    ' Clamps an overshoot at the end of the data. For example, with 250 records
                    ' the scroll bar maximum is 150. If the axis moves from 148 to 153 with
                    ' StepLen 5, the scroll bar is set to 150, the axis scrolls back by 153 - 150
                    ' = 3, and playback stops.
                    If AxTChart1.Axis.Bottom.Minimum > HScrollBar1.Maximum Then
                        HScrollBar1.Value = HScrollBar1.Maximum
                        AxTChart1.Axis.Bottom.Scroll(-1 * (AxTChart1.Axis.Bottom.Minimum - HScrollBar1.Maximum), False)
                        Timer2.Enabled = False
                        Button1.Text = GetLangStr(LangStr.回放)
                        hfFlag = False
                    Else

                        ' Keeps the scroll bar thumb in step with the left edge of the visible
                        ' window.
                        HScrollBar1.Value = AxTChart1.Axis.Bottom.Minimum
                    End If
                Else
                    Timer2.Enabled = False
                    Button1.Text = GetLangStr(LangStr.回放)
                    hfFlag = False
                End If
            Else
                Timer2.Enabled = False
                Button1.Text = GetLangStr(LangStr.回放)
                hfFlag = False
            End If
        Else
            Timer2.Enabled = False
            Button1.Text = GetLangStr(LangStr.回放)
            hfFlag = False

        End If
    End Sub

    ''' <summary>
    ''' Maps the speed choice to points per tick: 0→1, 1→2, 2→5, 3→10. Any other index, including -1
    ''' when nothing is selected, falls back to 1.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        Select Case ComboBox9.SelectedIndex
            Case 0
                StepLen = 1
            Case 1
                StepLen = 2
            Case 2
                StepLen = 5
            Case 3
                StepLen = 10
            Case Else
                StepLen = 1
        End Select
    End Sub

    ''' <summary>
    ''' Writes the loaded records to a CSV file. Each row has the time label, 45 values and the
    ''' alarm string, which is the layout Button6_Click reads back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Using sfd As SaveFileDialog = New SaveFileDialog
                sfd.FileName = ""
                sfd.Filter = "File|*.CSV"
                Dim rowNum, colNum As Integer
                If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Writes UTF-8 so the localized header survives. The Finally block closes the
                    ' file even when writing fails partway.
                    Dim sr As New StreamWriter(sfd.FileName, False, System.Text.Encoding.UTF8)
                    Try
                        Dim TmpStr As String = ""
                        TmpStr = GetLangStr(LangStr.时间)
                        Dim genType As EnumClass.EnumGenType
                        ' With no generators listed, the type defaults to 并机机组. The Select below
                        ' has no case for it, so the default column names are used.
                        If cbogen.Items.Count = 0 Then
                            genType = EnumClass.EnumGenType.并机机组
                        Else
                            Dim genItem As Gen = GenList(cbogen.SelectedIndex)
                            genType = GetGenType(genItem.GenInfo.ModType)
                        End If
                        ' The header gets one name per record column 0 to 44, taken from the
                        ' language table that matches the generator type.
                        For i As Integer = 0 To 44
                            Select Case genType
                                Case EnumClass.EnumGenType.HGM9560
                                    TmpStr = TmpStr & "," & GetStrByIndex(i, ModPara.CureName9560_C, ModPara.CureName9560_TW, ModPara.CureName9560_E)
                                Case EnumClass.EnumGenType.普通机组
                                    TmpStr = TmpStr & "," & GetStrByIndex(i, ModPara.CureName_Gen_Main_C, ModPara.CureName_Gen_Main_TW, ModPara.CureName_Gen_Main_E)
                                Case Else
                                    TmpStr = TmpStr & "," & GetStrByIndex(i, ModPara.CureName_C, ModPara.CureName_TW, ModPara.CureName_E)
                            End Select
                        Next
                        TmpStr = TmpStr & "," & GetLangStr(LangStr.报警)
                        sr.WriteLine(TmpStr)
                        If listTmpData.Count > 0 Then
                            For rowNum = 0 To listTmpData.Count - 1
                                TmpStr = listDataX(rowNum)
                                For colNum = 0 To 44
                                    ' Invariant culture always writes "." as the decimal
                                    ' separator. This keeps commas out of the numbers and matches
                                    ' Val on import, which only understands ".".
                                    TmpStr = TmpStr & "," & listTmpData(rowNum)(colNum).ToString(System.Globalization.CultureInfo.InvariantCulture)
                                Next
                                ' The alarm string is the last field. Import takes the final
                                ' comma-separated piece as the alarm.
                                TmpStr = TmpStr & "," & ListAlarmStr(rowNum)
                                sr.WriteLine(TmpStr)
                            Next
                        End If
                        MsgBox(GetLangStr(LangStr.文件保存成功), MsgBoxStyle.Information, GetLangStr(LangStr.提示))
                    Finally
                        sr.Dispose()
                    End Try
                End If
            End Using
        Catch ex As Exception
            ' Any failure, from the dialog or from writing, shows one generic error message.
            MsgBox(GetLangStr(LangStr.错误), MsgBoxStyle.Information, GetLangStr(LangStr.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Loads records from a CSV in the export layout and replaces all current data. The file's
    ''' first line is treated as a header and skipped. Curve 0 is redrawn every time, and curves 1
    ''' to 7 are redrawn only if checked.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            Using ofd As OpenFileDialog = New OpenFileDialog
                ofd.FileName = ""
                ofd.Filter = "File(.CSV)|*.CSV"
                Dim rowNum, colNum As Integer
                If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using sr As StreamReader = New StreamReader(ofd.FileName)
                        Cures(0).DataList.Clear()
                        ' Every curve's points and stored values are removed before reading, so a
                        ' failed read leaves the chart empty, not mixed.
                        Cures(0).Series.DeleteRange(0, Cures(0).Series.Count)
                        For i As Integer = 1 To 7
                            Cures(i).DataList.Clear()
                            Cures(i).Series.DeleteRange(0, Cures(i).Series.Count)
                        Next
                        AxTChart1.Zoom.Undo()
                        ' Undoing the zoom and showing points 0 to 100 matches the window size
                        ' that playback and the scroll bar assume.
                        AxTChart1.Axis.Bottom.SetMinMax(0, 100)
                        listTmpData.Clear()
                        listDataX.Clear()
                        ListAlarmStr.Clear()
                        Dim TmpStr As String = ""
                        ' This first read consumes the header line.
                        TmpStr = sr.ReadLine()
                        Do While 1
                            TmpStr = sr.ReadLine
                            If TmpStr Is Nothing Then
                                Exit Do
                            End If
                            Dim SplitStr() As String
                            SplitStr = TmpStr.Split(",")
                            listDataX.Add(SplitStr(0))
                            ' All fields except the first (time) and last (alarm) become values. A
                            ' 47-field exported line gives an upper bound of 44, which is 45
                            ' values.
                            Dim ValueArr(SplitStr.Length - 3) As Double
                            For colNum = 1 To ValueArr.Length
                                ' Val returns 0 for text that does not start with a number, so a
                                ' malformed field plots as zero.
                                ValueArr(colNum - 1) = Val(SplitStr(colNum))
                            Next
                            listTmpData.Add(ValueArr)
                            ListAlarmStr.Add(SplitStr(SplitStr.Length - 1))
                        Loop
                    End Using
                    If listDataX.Count > 0 Then
                        lblTip.Text = GetLangStr(LangStr.共查到) & listDataX.Count & GetLangStr(LangStr.条)
                        ' arrX holds the X positions 0 to n-1 that the bulk AddArray calls below
                        ' share.
                        ReDim arrX(listDataX.Count - 1)
                        For rowNum = 0 To listDataX.Count - 1
                            ' Curve 0 is filled whether or not it is checked. AddXY also passes
                            ' the time label, so the axis can show record times.
                            Cures(0).Series.AddXY(rowNum, listTmpData(rowNum)(Cures(0).CbBox.SelectedIndex), listDataX(rowNum), 0)
                            Cures(0).DataList.Add(listTmpData(rowNum)(Cures(0).CbBox.SelectedIndex))
                            arrX(rowNum) = rowNum
                        Next
                        For i As Integer = 1 To 7
                            ' Unchecked curves 1 to 7 get no data here, so their DataList stays
                            ' empty.
                            If Cures(i).ChkBox.Checked Then
                                For colNum = 0 To listDataX.Count - 1
                                    Cures(i).DataList.Add(listTmpData(colNum)(Cures(i).CbBox.SelectedIndex))
                                Next
                                Cures(i).Series.AddArray(arrX.Length, Cures(i).DataList.ToArray, arrX)
                            End If
                        Next
                        If listDataX.Count > 100 Then
                            ' The scroll bar covers every start position of the 100-point window.
                            ' For example, 250 records give a maximum of 150.
                            HScrollBar1.Maximum = listDataX.Count - 100
                            HScrollBar1.Visible = True
                            HScrollBar1.Value = 0
                        Else
                            HScrollBar1.Visible = False
                        End If
                    Else
                        lblTip.Text = GetLangStr(LangStr.无记录)
                        HScrollBar1.Visible = False
                        Return
                    End If
                End If
            End Using
        Catch ex As Exception
            MsgBox(GetLangStr(LangStr.错误), MsgBoxStyle.Information, GetLangStr(LangStr.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current chart image as a bitmap file. Any exception is reported as the system not
    ''' supporting image export.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Using sfd As SaveFileDialog = New SaveFileDialog
                sfd.FileName = ""
                sfd.Filter = "File(.BMP)|*.BMP"
                If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    AxTChart1.Export.asBMP.SaveToFile(sfd.FileName)
                    MsgBox(GetLangStr(LangStr.文件保存成功), MsgBoxStyle.Information, GetLangStr(LangStr.提示))
                End If
            End Using
        Catch ex As Exception
            MsgBox(GetLangStr(LangStr.该系统不支持导出图片), MsgBoxStyle.Information, GetLangStr(LangStr.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Resizes the detail and alarm panels to follow the splitter. AutoScroll is switched off while
    ''' widths change and on again afterwards.
    ''' </summary>
    Private Sub Splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter1.SplitterMoved
        FlowLayoutPanel1.AutoScroll = False
        flpAlarm.AutoScroll = False
        ' The detail panel stays 31 pixels narrower than its container. The alarm panel and each
        ' alarm label follow Label79's width, plus 28 and minus 5 pixels.
        Panel23.Width = FlowLayoutPanel1.Width - 31
        flpAlarm.Width = Label79.Width + 28

        For Each fallbl As FAlarmLbl In flpAlarm.Controls
            fallbl.Width = Label79.Width - 5
        Next
        FlowLayoutPanel1.AutoScroll = True
        flpAlarm.AutoScroll = True
    End Sub
    ''' <summary>
    ''' After a different generator is chosen, this clears the curves and rebuilds labels, panels
    ''' and curve names for the new type. It does nothing until Timer1 has set isLoad.
    ''' </summary>
    Private Sub cbogen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbogen.SelectedIndexChanged
        If isLoad Then
            ClearCureLine()
            ' cboGenIndexChange is True only while the rebuild runs.
            cboGenIndexChange = True
            InitDataByContrType()
            cboGenIndexChange = False
            ' The series titles follow the curve combo texts, so the legend shows the names from
            ' the new list.
            For i As Integer = 0 To 7
                Cures(i).Series.Title = Cures(i).CbBox.Text
            Next
        End If

    End Sub

    ''' <summary>
    ''' Refills all eight curve combos from the three language tables through AddComboItem. When
    ''' setIndexFlag is True, each combo gets back the index it had before the refill.
    ''' </summary>
    Private Sub AllCboAddItems(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, Optional ByVal setIndexFlag As Boolean = True)
        For i As Integer = 0 To 7
            ' The index is read before the refill because repopulating the items can change the
            ' selection.
            Dim TmpIdx As Integer = Cures(i).CbBox.SelectedIndex
            AddComboItem(Cures(i).CbBox, Str_C, Str_TW, Str_E)
            If setIndexFlag Then
                Cures(i).CbBox.SelectedIndex = TmpIdx
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the row captions, the panel visibility and the curve-name lists for the generator
    ''' selected in cbogen. setIndexFlag is passed through to AllCboAddItems.
    ''' </summary>
    Private Sub InitDataByContrType(Optional ByVal setIndexFlag As Boolean = True)

        ' Each call first makes every optional panel visible, so panels hidden for a previously
        ' selected type do not stay hidden. The cases below then hide what the current type does
        ' not use.
        Panel44.Visible = True
        Panel45.Visible = True
        Panel46.Visible = True
        Panel47.Visible = True
        Panel48.Visible = True
        Panel49.Visible = True
        Panel53.Visible = True
        Panel31.Visible = True
        Panel22.Visible = True
        Panel32.Visible = True
        Panel42.Visible = True
        Panel50.Visible = True
        Panel51.Visible = True
        Panel52.Visible = True
        Panel57.Visible = True
        Panel58.Visible = True
        Panel59.Visible = True
        Panel60.Visible = True
        Panel61.Visible = True
        Panel62.Visible = True
        Panel63.Visible = True
        Panel64.Visible = True
        Panel65.Visible = True

        Dim genType As EnumClass.EnumGenType
        Dim genItem As Gen = Nothing
        ' genItem stays Nothing only when the list is empty. In that case the type is 并机机组, which
        ' goes to Case Else and never reads genItem.
        If cbogen.Items.Count = 0 Then
            genType = EnumClass.EnumGenType.并机机组
        Else
            genItem = GenList(cbogen.SelectedIndex)
            genType = GetGenType(genItem.GenInfo.ModType)
        End If
        ' One case relabels the first block with 市电 captions and the second block with 母排
        ' captions. 普通机组 uses 发电 and 市电 captions, and every other type uses 发电 and 母排 captions.
        Select Case genType
            Case EnumClass.EnumGenType.HGM9560
                Label6.Text = GetLangStr(LangStr.市电UAB)
                Label9.Text = GetLangStr(LangStr.市电UBC)
                Label11.Text = GetLangStr(LangStr.市电UCA)
                Label15.Text = GetLangStr(LangStr.市电UA)
                Label17.Text = GetLangStr(LangStr.市电UB)
                Label19.Text = GetLangStr(LangStr.市电UC)
                Label21.Text = GetLangStr(LangStr.市电UA相位)
                Label23.Text = GetLangStr(LangStr.市电UB相位)
                Label25.Text = GetLangStr(LangStr.市电UC相位)
                Label27.Text = GetLangStr(LangStr.市电频率)
                Label29.Text = GetLangStr(LangStr.市电IA)
                Label31.Text = GetLangStr(LangStr.市电IB)
                Label33.Text = GetLangStr(LangStr.市电IC)

                Label49.Text = GetLangStr(LangStr.母排UAB)
                Label51.Text = GetLangStr(LangStr.母排UBC)
                Label53.Text = GetLangStr(LangStr.母排UCA)
                Label55.Text = GetLangStr(LangStr.母排UA)
                Label57.Text = GetLangStr(LangStr.母排UB)
                Label59.Text = GetLangStr(LangStr.母排UC)
                Label61.Text = GetLangStr(LangStr.母排UA相位)
                Label63.Text = GetLangStr(LangStr.母排UB相位)
                Label65.Text = GetLangStr(LangStr.母排UC相位)
                Label67.Text = GetLangStr(LangStr.母排频率)
                ' This case hides Panel37 to Panel42, and the other cases show them again.
                Panel37.Visible = False
                Panel38.Visible = False
                Panel39.Visible = False
                Panel40.Visible = False
                Panel41.Visible = False
                Panel42.Visible = False
                AllCboAddItems(ModPara.CureName9560_C, ModPara.CureName9560_TW, ModPara.CureName9560_E, setIndexFlag)
            Case EnumClass.EnumGenType.普通机组
                Label6.Text = GetLangStr(LangStr.发电UAB)
                Label9.Text = GetLangStr(LangStr.发电UBC)
                Label11.Text = GetLangStr(LangStr.发电UCA)
                Label15.Text = GetLangStr(LangStr.发电UA)
                Label17.Text = GetLangStr(LangStr.发电UB)
                Label19.Text = GetLangStr(LangStr.发电UC)
                Label21.Text = GetLangStr(LangStr.发电UA相位)
                Label23.Text = GetLangStr(LangStr.发电UB相位)
                Label25.Text = GetLangStr(LangStr.发电UC相位)
                Label27.Text = GetLangStr(LangStr.发电频率)
                Label29.Text = GetLangStr(LangStr.发电IA)
                Label31.Text = GetLangStr(LangStr.发电IB)
                Label33.Text = GetLangStr(LangStr.发电IC)

                Label49.Text = GetLangStr(LangStr.市电UAB)
                Label51.Text = GetLangStr(LangStr.市电UBC)
                Label53.Text = GetLangStr(LangStr.市电UCA)
                Label55.Text = GetLangStr(LangStr.市电UA)
                Label57.Text = GetLangStr(LangStr.市电UB)
                Label59.Text = GetLangStr(LangStr.市电UC)
                Label61.Text = GetLangStr(LangStr.市电UA相位)
                Label63.Text = GetLangStr(LangStr.市电UB相位)
                Label65.Text = GetLangStr(LangStr.市电UC相位)
                Label67.Text = GetLangStr(LangStr.市电频率)

                Panel37.Visible = True
                Panel38.Visible = True
                Panel39.Visible = True
                Panel40.Visible = True
                Panel41.Visible = True
                Panel42.Visible = True
                ' Two ModType values get their own curve-name lists. The first hides every
                ' optional panel, and the second hides a smaller subset. Any other value of this
                ' type uses the general main-generator list.
                If genItem.GenInfo.ModType = EnumClass.EnumModType.HGM4010N_NC_CAN Then
                    AllCboAddItems(ModGenByName.HGM4000N_NC_CAN.History_10_C, ModGenByName.HGM4000N_NC_CAN.History_10_TW, ModGenByName.HGM4000N_NC_CAN.History_10_E, setIndexFlag)
                    Panel44.Visible = False
                    Panel45.Visible = False
                    Panel46.Visible = False
                    Panel47.Visible = False
                    Panel48.Visible = False
                    Panel49.Visible = False
                    Panel53.Visible = False
                    Panel31.Visible = False
                    Panel22.Visible = False
                    Panel32.Visible = False
                    Panel42.Visible = False
                    Panel50.Visible = False
                    Panel51.Visible = False
                    Panel52.Visible = False
                    Panel57.Visible = False
                    Panel58.Visible = False
                    Panel59.Visible = False
                    Panel60.Visible = False
                    Panel61.Visible = False
                    Panel62.Visible = False
                    Panel63.Visible = False
                    Panel64.Visible = False
                    Panel65.Visible = False
                ElseIf genItem.GenInfo.ModType = EnumClass.EnumModType.HGM4020N_NC_CAN Then
                    AllCboAddItems(ModGenByName.HGM4000N_NC_CAN.History_20_C, ModGenByName.HGM4000N_NC_CAN.History_20_TW, ModGenByName.HGM4000N_NC_CAN.History_20_E, setIndexFlag)
                    Panel31.Visible = False
                    Panel22.Visible = False
                    Panel32.Visible = False
                    Panel42.Visible = False
                    Panel50.Visible = False
                    Panel51.Visible = False
                    Panel52.Visible = False
                    Panel57.Visible = False
                    Panel58.Visible = False
                    Panel59.Visible = False
                    Panel60.Visible = False
                    Panel61.Visible = False
                    Panel62.Visible = False
                    Panel63.Visible = False
                    Panel64.Visible = False
                    Panel65.Visible = False

                Else
                    AllCboAddItems(ModPara.CureName_Gen_Main_C, ModPara.CureName_Gen_Main_TW, ModPara.CureName_Gen_Main_E, setIndexFlag)
                End If

            Case Else
                Label6.Text = GetLangStr(LangStr.发电UAB)
                Label9.Text = GetLangStr(LangStr.发电UBC)
                Label11.Text = GetLangStr(LangStr.发电UCA)
                Label15.Text = GetLangStr(LangStr.发电UA)
                Label17.Text = GetLangStr(LangStr.发电UB)
                Label19.Text = GetLangStr(LangStr.发电UC)
                Label21.Text = GetLangStr(LangStr.发电UA相位)
                Label23.Text = GetLangStr(LangStr.发电UB相位)
                Label25.Text = GetLangStr(LangStr.发电UC相位)
                Label27.Text = GetLangStr(LangStr.发电频率)
                Label29.Text = GetLangStr(LangStr.发电IA)
                Label31.Text = GetLangStr(LangStr.发电IB)
                Label33.Text = GetLangStr(LangStr.发电IC)

                Label49.Text = GetLangStr(LangStr.母排UAB)
                Label51.Text = GetLangStr(LangStr.母排UBC)
                Label53.Text = GetLangStr(LangStr.母排UCA)
                Label55.Text = GetLangStr(LangStr.母排UA)
                Label57.Text = GetLangStr(LangStr.母排UB)
                Label59.Text = GetLangStr(LangStr.母排UC)
                Label61.Text = GetLangStr(LangStr.母排UA相位)
                Label63.Text = GetLangStr(LangStr.母排UB相位)
                Label65.Text = GetLangStr(LangStr.母排UC相位)
                Label67.Text = GetLangStr(LangStr.母排频率)
                Panel37.Visible = True
                Panel38.Visible = True
                Panel39.Visible = True
                Panel40.Visible = True
                Panel41.Visible = True
                Panel42.Visible = True
                AllCboAddItems(ModPara.CureName_C, ModPara.CureName_TW, ModPara.CureName_E, setIndexFlag)
        End Select

    End Sub

    ''' <summary>
    ''' Gives FlowLayoutPanel1 focus when the pointer enters it, the splitter, the alarm panel or
    ''' Label79, so mouse-wheel input goes to that panel.
    ''' </summary>
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseEnter, flpAlarm.MouseEnter, Label79.MouseEnter, FlowLayoutPanel1.MouseEnter
        FlowLayoutPanel1.Focus()
    End Sub

End Class
