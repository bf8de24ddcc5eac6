''' <summary>
''' A form that builds its controls; the scan_favs click handler has no statements.
''' </summary>
Public Class manually_add

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub scan_favs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scan_favs.Click

    End Sub
End Class
