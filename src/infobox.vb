''' <summary>
''' A form whose constructor only builds its designer-made controls.
''' </summary>
Public Class infobox

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
