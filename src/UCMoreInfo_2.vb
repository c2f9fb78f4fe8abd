Partial Public Class UCMoreInfo_2
    Inherits System.Windows.Forms.UserControl
    Public LGen As Gen
End Class
