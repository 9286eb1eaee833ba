''' <summary>
''' Checks a typed registration code by decoding it with ZalvaReltart.Decode and comparing the
''' result with the stored licence GUID. On a match it saves the code as the registration key and
''' closes; a wrong or empty entry keeps the form open.
''' </summary>
Public Class frmEnterRegistration


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtRego.TextLength > 0 Then
            Dim tmpText As String = txtRego.Text.Trim
            Dim tmpGUID As String = ZalvaReltart.Decode(tmpText)

            ' The trimmed text is what gets stored, so the saved key is the same string that was
            ' decoded.
            If tmpGUID = My.Settings.LicenceGuid Then
                My.Settings.RegistrationKey = tmpText
                My.Settings.Save()
                MsgBox("Code correct. This product is now registered")
            Else
                MsgBox("Wrong code entered")
                Exit Sub
            End If
        Else
            MsgBox("Nothing Entered")
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
