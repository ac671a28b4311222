''' <summary>
''' Dialog that, on load, shows the text currently in Form1's lblcopy label.
''' </summary>
Public Class success

    Private Sub success_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        codetext.Text = Form1.lblcopy.Text

    End Sub
End Class
