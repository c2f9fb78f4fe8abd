' Stand-in for a third-party chart control that can't be had here. It carries only the members UCHistory
' calls, worked out from those callers. It draws each active series as lines over the bottom axis range and
' its own Y axis range (series 0 on Axis.Left, series i on Axis.Custom(i)), on screen and in the saved picture.
Namespace AxTeeChart
    Public Class AxTChart
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly Colors() As Color = {Color.Red, Color.Blue, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown, Color.Teal, Color.Magenta}
        Private ReadOnly SeriesList As New List(Of TeeChart.ISeries)
        Public ReadOnly Axis As New TeeChart.IAxes(Me)
        Public ReadOnly Legend As New TeeChart.ILegend
        Public ReadOnly Panel As New TeeChart.IPanel
        Public ReadOnly Zoom As New TeeChart.IZoom
        Public ReadOnly Scroll As New TeeChart.IScroll
        Public ReadOnly Export As New TeeChart.IExport(Me)
        ' Kept only so the designer line compiles; the stand-in reads nothing from it.
        Public Property OcxState As System.Windows.Forms.AxHost.State

        ''' <summary>
        ''' This stub never raises OnZoom, OnUndoZoom or OnScroll, since it has no mouse zoom or
        ''' scroll. TeeChart raises them when the user zooms, undoes a zoom or scrolls the chart.
        ''' </summary>
        Public Event OnZoom As EventHandler
        Public Event OnUndoZoom As EventHandler
        Public Event OnScroll As EventHandler
        Public Shadows Event OnMouseDown As ITChartEvents_OnMouseDownEventHandler

        Public Sub New()
            For i As Integer = 0 To 7
                SeriesList.Add(New TeeChart.ISeries(Me))
            Next
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Series(ByVal index As Integer) As TeeChart.ISeries
            Get
                Return SeriesList(index)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The plot area: the left margin is Panel.MarginLeft percent of the width plus room for the left axis labels.
        Friend Function PlotRect(ByVal w As Integer, ByVal h As Integer) As Rectangle
            Dim l As Integer = w * Panel.MarginLeft \ 100 + 45
            Return New Rectangle(l, 30, Math.Max(1, w - l - 20), Math.Max(1, h - 60))
        End Function

        Private Sub AxTChart_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(e.Button, ModifierKeys, e.X, e.Y))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawChart(e.Graphics, ClientSize.Width, ClientSize.Height)
        End Sub

        Friend Sub DrawChart(ByVal g As Graphics, ByVal w As Integer, ByVal h As Integer)
            g.Clear(Color.White)
            Dim r As Rectangle = PlotRect(w, h)
            Dim bx As TeeChart.IAxis = Axis.Bottom
            g.DrawRectangle(Pens.Gray, r)
            Dim xs As Double = r.Width / Math.Max(bx.Maximum - bx.Minimum, 0.000001)
            ' Bottom axis: a tick every tenth of the range, labelled with series 0's point label where it has one.
            For k As Integer = 0 To 10
                Dim v As Double = bx.Minimum + (bx.Maximum - bx.Minimum) * k / 10
                Dim px As Single = CSng(r.Left + (v - bx.Minimum) * xs)
                Dim lbl As String = SeriesList(0).LabelAt(v)
                g.DrawLine(Pens.Gray, px, r.Bottom, px, r.Bottom + 4)
                g.DrawString(If(lbl, Math.Round(v, 1).ToString), Font, Brushes.Black, px - 20, r.Bottom + 6)
            Next
            For i As Integer = 0 To SeriesList.Count - 1
                Dim s As TeeChart.ISeries = SeriesList(i)
                If Not s.Active Then Continue For
                Dim ay As TeeChart.IAxis = If(i = 0, Axis.Left, Axis.Custom(i))
                Dim ys As Double = r.Height / Math.Max(ay.Maximum - ay.Minimum, 0.000001)
                ' Its Y axis: a line at PositionPercent of the plot width, with the range at both ends.
                Dim ax As Single = CSng(r.Left + r.Width * ay.PositionPercent / 100)
                Using p As New Pen(Colors(i))
                    g.DrawLine(p, ax, r.Top, ax, r.Bottom)
                    Using b As New SolidBrush(Colors(i))
                        g.DrawString(ay.Maximum.ToString, Font, b, ax - 40, r.Top)
                        g.DrawString(ay.Minimum.ToString, Font, b, ax - 40, r.Bottom - 12)
                        If Legend.Visible Then g.DrawString(s.Title, Font, b, r.Left + 110 * i, 8)
                    End Using
                    Dim pts As New List(Of PointF)
                    For Each pt As TeeChart.ChartPoint In s.Points
                        If pt.X < bx.Minimum - 1 OrElse pt.X > bx.Maximum + 1 Then Continue For
                        Dim py As Double = Math.Max(-10000, Math.Min(10000, r.Bottom - (pt.Y - ay.Minimum) * ys))
                        pts.Add(New PointF(CSng(r.Left + (pt.X - bx.Minimum) * xs), CSng(py)))
                    Next
                    g.SetClip(r)
                    If pts.Count > 1 Then g.DrawLines(p, pts.ToArray)
                    g.ResetClip()
                End Using
            Next
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseDownEvent
        Public button As MouseButtons
        Public shift As Keys
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal button As MouseButtons, ByVal shift As Keys, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class
    Public Delegate Sub ITChartEvents_OnMouseDownEventHandler(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
End Namespace

Namespace TeeChart
    Public Enum EChartScroll
        pmNone
        pmBoth
    End Enum

    Friend Structure ChartPoint
        Dim X As Double
        Dim Y As Double
        Dim Label As String
    End Structure

    Public Class ISeries
        Public Title As String
        Public Active As Boolean = True
        Friend ReadOnly Points As New List(Of ChartPoint)
        Private ReadOnly Chart As Control
        Friend Sub New(ByVal chart As Control)
            Me.Chart = chart
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Points.Count
            End Get
        End Property
        Public Sub Clear()
            Points.Clear()
            Chart.Invalidate()
        End Sub
        ''' <summary>
        ''' The color argument is ignored here, and every point takes its series colour. In TeeChart
        ''' the argument sets that point's colour.
        ''' </summary>
        Public Sub AddXY(ByVal x As Double, ByVal y As Double, ByVal label As String, Optional ByVal color As Integer = 0)
            Points.Add(New ChartPoint With {.X = x, .Y = y, .Label = label})
            Chart.Invalidate()
        End Sub
        Public Sub AddArray(ByVal numValues As Integer, ByVal yArray As Object, ByVal xArray As Object)
            For i As Integer = 0 To numValues - 1
                Points.Add(New ChartPoint With {.X = xArray(i), .Y = yArray(i)})
            Next
            Chart.Invalidate()
        End Sub
        Public Sub DeleteRange(ByVal start As Integer, ByVal quantity As Integer)
            Points.RemoveRange(start, quantity)
            Chart.Invalidate()
        End Sub
        ' The label of the point at x (rounded), or Nothing.
        Friend Function LabelAt(ByVal x As Double) As String
            Dim i As Integer = CInt(Math.Round(x))
            If i >= 0 AndAlso i < Points.Count AndAlso Points(i).X = i Then Return Points(i).Label
            Return Nothing
        End Function
    End Class

    Public Class IAxis
        Public Minimum As Double
        Public Maximum As Double = 100
        Public PositionPercent As Integer
        Private ReadOnly Chart As AxTeeChart.AxTChart
        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Me.Chart = chart
        End Sub
        Public Sub SetMinMax(ByVal min As Double, ByVal max As Double)
            Minimum = min : Maximum = max
            Chart.Invalidate()
        End Sub
        ''' <summary>
        ''' checkLimits is ignored, so the range always moves by the full offset. In TeeChart, True
        ''' keeps the axis from scrolling past the series' minimum and maximum.
        ''' </summary>
        Public Sub Scroll(ByVal offset As Double, ByVal checkLimits As Boolean)
            SetMinMax(Minimum + offset, Maximum + offset)
        End Sub
        ' The axis value at a pixel x, for the bottom axis.
        Public Function CalcPosPoint(ByVal x As Integer) As Double
            Dim r As Rectangle = Chart.PlotRect(Chart.Width, Chart.Height)
            Return Minimum + (x - r.Left) * (Maximum - Minimum) / r.Width
        End Function
    End Class

    Public Class IAxes
        Public ReadOnly Left, Bottom As IAxis
        Private ReadOnly CustomList As New List(Of IAxis)
        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Left = New IAxis(chart)
            Bottom = New IAxis(chart)
            For i As Integer = 0 To 7
                CustomList.Add(New IAxis(chart))
            Next
        End Sub
        Public ReadOnly Property Custom(ByVal index As Integer) As IAxis
            Get
                Return CustomList(index)
            End Get
        End Property
    End Class

    Public Class ILegend
        Public Visible As Boolean = True
    End Class
    Public Class IPanel
        Public MarginLeft As Integer
    End Class
    Public Class IScroll
        ''' <summary>
        ''' Nothing in this stub reads Enable, so its value has no effect. In TeeChart it chooses
        ''' the directions in which the user may scroll with the mouse.
        ''' </summary>
        Public Enable As EChartScroll = EChartScroll.pmBoth
    End Class
    ' The stand-in does not zoom, so there is nothing to undo.
    Public Class IZoom
        Public Sub Undo()
        End Sub
    End Class

    Public Class IExport
        Public ReadOnly asBMP As IBMPExport
        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            asBMP = New IBMPExport(chart)
        End Sub
    End Class
    Public Class IBMPExport
        Private ReadOnly Chart As AxTeeChart.AxTChart
        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Me.Chart = chart
        End Sub
        Public Sub SaveToFile(ByVal fileName As String)
            Using bmp As New Bitmap(Math.Max(1, Chart.Width), Math.Max(1, Chart.Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Chart.DrawChart(g, bmp.Width, bmp.Height)
                End Using
                bmp.Save(fileName, Imaging.ImageFormat.Bmp)
            End Using
        End Sub
    End Class
End Namespace
