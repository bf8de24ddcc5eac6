''' <summary>
''' Its only behavior is calling InitializeComponent whenever an instance is constructed.
''' </summary>
Public Class validation_failed

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
