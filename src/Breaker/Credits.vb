' Handles the credits window's two actions: the close button closes the form, and the link opens a
' web address in the default handler.
Namespace Breaker
Public Class Credits

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://jordansample.example/")
    End Sub
End Class
End Namespace
