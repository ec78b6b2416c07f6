''' <summary>
''' Form whose Load handler is empty, so loading it does nothing.
''' </summary>
Public Class WEBBROWSER11

    Private Sub WEBBROWSER_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
