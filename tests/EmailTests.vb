''' <summary>
''' Drives the two mail paths through Answering. The mail item's Display shows each message in a
''' message box, so the collected box texts are the mails sent. For the registration request, Cancel
''' yields nothing, while OK yields one mail carrying the licence code the form showed plus the
''' entered name and company. Feedback sends one mail with the message and the assembly version. An
''' empty message gives only "Nothing Entered", and the form stays open until Cancel.
''' </summary>
Public Class EmailTests
    <Fact>
    Sub RegistrationRequestMailsTheDetailsOnlyWhenOkIsPressed()
        My.Settings.LicenceGuid = "0A1B2C3D-TEST"
        Dim cancelled = Answering(AddressOf MakeRegistrationEmail, Sub(f) CType(f, frmEmail).Button2.PerformClick())
        Assert.Empty(cancelled)

        Dim code As String = Nothing
        Dim mails = Answering(AddressOf MakeRegistrationEmail,
            Sub(f)
                Dim frmE = CType(f, frmEmail)
                code = frmE.txtCode.Text
                frmE.txtFirstName.Text = "Ann"
                frmE.txtLastName.Text = "Lee"
                frmE.txtOrganisation.Text = "Acme Lines"
                frmE.Button1.PerformClick()
            End Sub)
        Assert.Equal("0A1B2C3D-TEST", code)
        Dim mail = Assert.Single(mails)
        Assert.Contains("To: registration@conductor-tools.example", mail)
        Assert.Contains("Licence Code: 0A1B2C3D-TEST", mail)
        Assert.Contains("Name: Ann Lee", mail)
        Assert.Contains("Company: Acme Lines", mail)
    End Sub

    <Fact>
    Sub FeedbackSendsTheMessageAndRefusesAnEmptyOne()
        Dim mails = Answering(Sub() Call New frmSuggestions().ShowDialog(),
            Sub(f)
                CType(f, frmSuggestions).txtMessage.Text = "Please add metric spans"
                CType(f, frmSuggestions).Button1.PerformClick()
            End Sub)
        Dim mail = Assert.Single(mails)
        Assert.Contains("To: support@conductor-tools.example", mail)
        Assert.Contains("Please add metric spans", mail)
        Assert.Contains(GetType(frmSuggestions).Assembly.GetName().Version.ToString, mail)

        Dim stillOpen As Boolean
        Dim messages = Answering(Sub() Call New frmSuggestions().ShowDialog(),
            Sub(f)
                CType(f, frmSuggestions).Button1.PerformClick()
                ' Read before Cancel closes the form, so it records whether the refused OK left it
                ' open.
                stillOpen = f.Visible
                CType(f, frmSuggestions).Button2.PerformClick()
            End Sub)
        Assert.True(stillOpen)
        Assert.Equal({"Nothing Entered"}, messages)
    End Sub
End Class
