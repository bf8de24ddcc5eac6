''' <summary>
''' Constructs the object by running base setup, then InitializeComponent.
''' </summary>
Public Class serverinfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
