Public Class frmEmail
    ' Stays True unless OK is pressed, so Cancel or closing the window makes no email.
    Public wasCancelled As Boolean = True

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The registration key is made from this installation's licence code.
        txtCode.Text = My.Settings.LicenceGuid
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        wasCancelled = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
