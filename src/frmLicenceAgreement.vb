''' <summary>
''' Shows the licence text from an RTF file and saves acceptance to settings only when the accept
''' option is checked; closing without it leaves the setting unchanged.
''' </summary>
Public Class frmLicenceAgreement
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If rbAccept.Checked Then
            My.Settings.LicenceAcceptance = True
            My.Settings.Save()
        End If
        Me.Close()
    End Sub

    Private Sub frmLicenceAgreement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.LoadFile("LicenceAgreement.rtf")
    End Sub
End Class
