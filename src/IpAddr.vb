''' <summary>
''' An IPv4 address box: four number boxes (0 to 255) with dots between them.
''' </summary>
Public Class IpAddr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The four boxes and three dots are created once in New, and their index order is the order of
    ''' the address parts.
    ''' </summary>
    Private ReadOnly txtAddr(3) As TextBox
    Private ReadOnly lblDot(2) As Label
    Private _bColor As Color = Color.White

    Public Sub New()
        For i As Integer = 0 To 3
            ' Each box starts at "0", and MaxLength 3 allows up to 999 while typing. Values above
            ' 255 are clamped only through SetAddr, for example on Leave.
            txtAddr(i) = New TextBox With {.BorderStyle = BorderStyle.None, .TextAlign = HorizontalAlignment.Center, .MaxLength = 3, .Text = "0", .ForeColor = Color.White}
            AddHandler txtAddr(i).KeyPress, AddressOf txtAddr_KeyPress
            AddHandler txtAddr(i).Leave, AddressOf txtAddr_Leave
            Me.Controls.Add(txtAddr(i))
            If i < 3 Then
                lblDot(i) = New Label With {.Text = ".", .TextAlign = ContentAlignment.BottomCenter, .ForeColor = Color.White}
                Me.Controls.Add(lblDot(i))
            End If
        Next
        ' The first layout is done here. OnResize and OnFontChanged repeat it whenever the size or
        ' font changes.
        LayoutBoxes()
    End Sub

    ''' <summary>
    ''' The getter returns the box text as typed, or 0 for text that is not a number. The setter
    ''' clamps to 0..255.
    ''' </summary>
    Public Property Addr1() As Long
        Get
            Return GetAddr(0)
        End Get
        Set(ByVal value As Long)
            SetAddr(0, value)
        End Set
    End Property
    Public Property Addr2() As Long
        Get
            Return GetAddr(1)
        End Get
        Set(ByVal value As Long)
            SetAddr(1, value)
        End Set
    End Property
    Public Property Addr3() As Long
        Get
            Return GetAddr(2)
        End Get
        Set(ByVal value As Long)
            SetAddr(2, value)
        End Set
    End Property
    Public Property Addr4() As Long
        Get
            Return GetAddr(3)
        End Get
        Set(ByVal value As Long)
            SetAddr(3, value)
        End Set
    End Property

    ''' <summary>
    ''' Background colour of the four number boxes.
    ''' </summary>
    Public Property BColor() As Color
        Get
            Return _bColor
        End Get
        Set(ByVal value As Color)
            _bColor = value
            For Each t As TextBox In txtAddr
                t.BackColor = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' The address as "a.b.c.d". A value that is not four numbers leaves the boxes unchanged.
    ''' </summary>
    Public Property IpAddress() As String
        Get
            Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
        End Get
        Set(ByVal value As String)
            Dim parts() As String = CStr(value).Split("."c)
            If parts.Length <> 4 Then Exit Property
            For i As Integer = 0 To 3
                If Not IsNumeric(parts(i)) Then Exit Property
            Next
            For i As Integer = 0 To 3
                SetAddr(i, CLng(parts(i)))
            Next
        End Set
    End Property

    Private Function GetAddr(ByVal i As Integer) As Long
        ' Empty or non-numeric text, such as pasted letters, reads as 0.
        If IsNumeric(txtAddr(i).Text) Then Return CLng(txtAddr(i).Text)
        Return 0
    End Function
    Private Sub SetAddr(ByVal i As Integer, ByVal value As Long)
        ' Clamping example: -5 gives 0 and 999 gives 255. The result is written back as text.
        txtAddr(i).Text = CStr(Math.Min(Math.Max(value, 0), 255))
    End Sub

    Private Sub txtAddr_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim t As TextBox = CType(sender, TextBox)
        Dim i As Integer = Array.IndexOf(txtAddr, t)
        ' A dot moves to the next box; only digits and control keys are typed.
        If e.KeyChar = "."c Then
            e.Handled = True
            ' In a single-line If, both statements after the colon belong to Then. A dot in the
            ' last box or in an empty box is swallowed and does nothing.
            If i < 3 AndAlso t.Text.Length > 0 Then txtAddr(i + 1).Focus() : txtAddr(i + 1).SelectAll()
        ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            ' Control characters pass, which keeps Backspace and Ctrl+V working. Pasted text is
            ' not filtered here, so it is corrected on Leave.
            e.Handled = True
        End If
    End Sub
    Private Sub txtAddr_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = Array.IndexOf(txtAddr, sender)
        ' Leaving a box normalises it: "" becomes "0", "300" becomes "255" and "007" becomes "7".
        SetAddr(i, GetAddr(i))
    End Sub

    Private Sub LayoutBoxes()
        Dim dotW As Integer = 8
        ' Example: a width of 120 gives (120 - 24) \ 4 = 24 px per box. Narrow controls still get
        ' at least 10 px.
        Dim boxW As Integer = Math.Max((Me.Width - 3 * dotW) \ 4, 10)
        Dim x As Integer = 0
        For i As Integer = 0 To 3
            txtAddr(i).Font = Me.Font
            ' Each box is centred vertically, with its top never above 0.
            txtAddr(i).SetBounds(x, Math.Max((Me.Height - txtAddr(i).Height) \ 2, 0), boxW, txtAddr(i).Height)
            x += boxW
            If i < 3 Then
                lblDot(i).Font = Me.Font
                ' Each dot label fills the height less 4 px, and its bottom-centred text lines the
                ' dot up with the numbers.
                lblDot(i).SetBounds(x, 0, dotW, Me.Height - 4)
                x += dotW
            End If
        Next
    End Sub
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        ' The box widths come from Me.Width, so every resize has to lay the boxes out again.
        LayoutBoxes()
    End Sub
    Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
        MyBase.OnFontChanged(e)
        ' The boxes and dots copy Me.Font only during layout, so a font change has to re-run it.
        LayoutBoxes()
    End Sub
End Class
