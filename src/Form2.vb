''' <summary>
''' Version information, shown modal from Form1. Button1 closes it through its DialogResult.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & "  Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
