' A user control that shows one FComSet editor for each entry in GenList, filled from that entry's
' GenInfo, and writes the edits back to the tgensets table. The constructor builds the editors in
' list order and sizes the panel to fit them. On Save, btnSave_Click first compares every pair of
' editors and stops at the first conflict. It then runs one update per editor, keyed by
' GenInfo.Id, and calls LoadGenList so the list reflects the saved rows.
Imports System.Data.SQLite
Public Class UCComSet

#Region "–新建"
    Public Sub New()
        Me.InitializeComponent()


        ' With an empty GenList no editors are added, so both loops in Save run zero times and
        ' only the reload and success message happen.
        If GenList.Count > 0 Then
            ' The panel is hidden while filling and shown only after all editors and its height
            ' are set.
            Me.FlowLayoutPanel1.Visible = False
            Dim Sets As New List(Of FComSet)
            For Each Gen As Gen In GenList
                Dim MyComset As New FComSet()
                MyComset.Gen = Gen
                MyComset.lblName.Text = Gen.GenInfo.Name
                MyComset.nudModAddr.Value = Gen.GenInfo.ModAddr
                MyComset.cboBaud.Text = Gen.GenInfo.Band
                MyComset.cboStopBit.Text = Gen.GenInfo.BitStop
                MyComset.IpAddr1.IpAddress = Gen.GenInfo.IP
                ' A generator marked as unused selects port item 0, which Save treats as no port.
                If Gen.GenInfo.ComType = EnumComType.未使用 Then
                    MyComset.cboPort.SelectedIndex = 0
                Else
                    MyComset.cboPort.Text = Gen.GenInfo.ComPort
                End If
                Sets.Add(MyComset)
            Next
            Me.FlowLayoutPanel1.Controls.AddRange(Sets.ToArray)
            ' This assumes every editor is as tall as the first one; for example, three editors of
            ' 40 px give a height of 130.
            Me.FlowLayoutPanel1.Height = Sets(0).Height * Sets.Count + 10
            Me.FlowLayoutPanel1.Visible = True
        End If

    End Sub
#End Region

#Region "方法"

    ''' <summary>
    ''' 多语言函数
    ''' </summary>
    Private Sub Linguister()
        lblcomset.Text = GetLangStr(LangStr.通讯设置)
        btnSave.Text = GetLangStr(LangStr.保存)
    End Sub

#End Region

#Region "事件"

    Private Sub UCComSet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call LoadFont()
        Me.lblcomset.Font = MyFont.FontCN16
        Me.btnSave.Font = MyFont.FontCN14
    End Sub

    ''' <summary>
    ''' MouseEnter and MouseUp widen the button by 2 and MouseLeave and MouseDown narrow it by 2, so
    ''' a full enter, press, release and leave nets zero.
    ''' </summary>
    Private Sub btnSave_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseEnter, btnSave.MouseUp
        Me.btnSave.Width += 2
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave, btnSave.MouseDown
        Me.btnSave.Width -= 2
    End Sub

    Private Sub UCComSet_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which paints the control and its children with double
            ' buffering.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Integer
        Dim j As Integer
        ' Each editor is compared only with later ones, so every pair is checked once. Index 0
        ' means unused, index 1 is taken as the TCP entry, and higher indexes as serial ports.
        For i = 0 To Me.FlowLayoutPanel1.Controls.Count - 2
            Dim FComSet As FComSet = Me.FlowLayoutPanel1.Controls(i)
            If FComSet.cboPort.SelectedIndex > 0 Then
                For j = i + 1 To Me.FlowLayoutPanel1.Controls.Count - 1
                    Dim FComSet2 As FComSet = Me.FlowLayoutPanel1.Controls(j)
                    If FComSet2.cboPort.SelectedIndex > 0 Then
                        ' Two TCP entries conflict on an equal IP. Two serial entries conflict
                        ' only when both the port text and the module address match, so addresses
                        ' 1 and 2 on one port pass.
                        If FComSet.cboPort.SelectedIndex = 1 Then
                            If FComSet2.cboPort.SelectedIndex = 1 And FComSet2.IpAddr1.IpAddress = FComSet.IpAddr1.IpAddress Then
                                Call MsgInfo1("<" & FComSet.lblName.Text & ">" & GetLangStr(LangStr.和) & "<" & FComSet2.lblName.Text & ">" & GetLangStr(LangStr.IP地址冲突), "")
                                Return
                            End If
                        Else
                            If FComSet2.cboPort.SelectedIndex > 1 Then
                                If FComSet2.cboPort.Text = FComSet.cboPort.Text And FComSet2.nudModAddr.Value = FComSet.nudModAddr.Value Then
                                    Call MsgInfo1("<" & FComSet.lblName.Text & ">" & GetLangStr(LangStr.和) & "<" & FComSet2.lblName.Text & ">" & GetLangStr(LangStr.模块地址冲突), "")
                                    Return
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next
        For i = 0 To Me.FlowLayoutPanel1.Controls.Count - 1
            Dim FComSet As FComSet = Me.FlowLayoutPanel1.Controls(i)
            Dim sql As New System.Text.StringBuilder()
            Dim comType As EnumComType
            ' The stored type comes from the port text, not the index, and anything without TCP or
            ' COM is saved as unused.
            If FComSet.cboPort.Text.ToUpper.Contains("TCP") Then
                comType = EnumComType.TCPIP
            ElseIf FComSet.cboPort.Text.ToUpper.Contains("COM") Then
                comType = EnumComType.COM
            Else
                comType = EnumComType.未使用
            End If
            sql.Append("update tgensets set")
            sql.Append("'ComType'=" & comType & ",")
            ' Single quotes are doubled so the text stays inside the SQL literal.
            sql.Append("'ComPort'='" & FComSet.cboPort.Text.Replace("'", "''") & "',")
            ' Val reads the leading number of the text, so "9600" gives 9600 and non-numeric text
            ' gives 0.
            sql.Append("'ModAddr'=" & FComSet.nudModAddr.Value & ",'Band'=" & Val(FComSet.cboBaud.Text) & ",")
            sql.Append("'BitStop'=" & Val(FComSet.cboStopBit.Text) & ",")
            sql.Append("'IP'='" & CStr(FComSet.IpAddr1.IpAddress).Replace("'", "''") & "' ")
            sql.Append("where id=" & FComSet.Gen.GenInfo.Id)
            SQLiteHelper.ExecuteNonQuery(sql.ToString, Nothing, Nothing)
        Next
        Call LoadGenList()
        Call MsgInfo(GetLangStr(LangStr.保存成功), False, picTip.Ok)
    End Sub
#End Region

End Class
