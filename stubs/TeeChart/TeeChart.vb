' Stand-in for the third-party chart control that UCHistory uses (skeleton: filled in by the history work).
Namespace AxTeeChart
    Public Class AxTChart
        Inherits System.Windows.Forms.Control
    End Class
    Public Class ITChartEvents_OnMouseDownEvent
    End Class
    Public Delegate Sub ITChartEvents_OnMouseDownEventHandler(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
End Namespace
Namespace TeeChart
    Public Interface ISeries
    End Interface
    Public Interface IAxis
    End Interface
End Namespace
