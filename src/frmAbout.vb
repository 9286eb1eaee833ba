Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDetails.Text = "Copyright CYREVIO Pty. Ltd. 2011 - 2024" & vbNewLine & vbNewLine
        ' The version comes from the assembly's metadata, shown as four dot-separated parts, e.g.
        ' 1.2.0.0.
        txtVersion.Text = My.Application.Info.Version.ToString
        txtAddress.Text = "PO Box 1234" & vbNewLine & "Sampletown" & vbNewLine & "Qld. 4000" & vbNewLine & "Australia"
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("www.conductor-tools.example")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
