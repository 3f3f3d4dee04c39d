''' <summary>
''' Subscribes to the base class's Load event with a handler that does nothing when the event fires.
''' </summary>
Public Class dashboard

    Private Sub dashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
