Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region
End Class
