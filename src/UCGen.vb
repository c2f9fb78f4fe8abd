''' <summary>
''' One tile per generator set (skeleton: filled in by the home and design-mode work).
''' </summary>
Public Class UCGen
    Inherits System.Windows.Forms.UserControl
    Public Gen As Gen
    Public EditGenInfo As Gen._GenInfo
    Public Designmodel As Boolean
    Public FLastGen As Boolean
    Friend WithEvents lblGenName As New Label
    Friend WithEvents pnlEmptyLeft As New Panel
    Friend WithEvents pnlEmptyRight As New Panel
    Public Sub SetUCDisplay()
    End Sub
End Class
