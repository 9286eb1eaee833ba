''' <summary>
''' Takes free-text feedback. OK with an empty box shows "Nothing Entered" and keeps the form open;
''' otherwise ZalvaReltart.MakeEmail gets the text plus the program version, and the form closes.
''' </summary>
Public Class frmSuggestions

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtMessage.TextLength = 0 Then
            MsgBox("Nothing Entered")
            Exit Sub
        End If
        ZalvaReltart.MakeEmail("support@conductor-tools.example", "CYREVIOCalculations Feedback", txtMessage.Text & vbNewLine & vbNewLine & "Version: " & My.Application.Info.Version.ToString)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
