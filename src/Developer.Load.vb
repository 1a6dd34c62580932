Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Without a Handles clause, this runs only when attached to an event explicitly.
    ''' </summary>
    Private Sub Developer_Load(sender As Object, e As EventArgs)

    End Sub
End Class
