''' <summary>
''' A dialog form where each of the three button handlers only closes the form, and the Load handler
''' does nothing.
''' </summary>
Public Class bb_messagebox

    Private Sub bb_messagebox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Join_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Join.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Brackets let the Visual Basic keyword Continue serve as the control's name in the Handles
    ''' clause.
    ''' </summary>
    Private Sub Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles [Continue].Click
        Me.Close()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()

    End Sub

End Class
