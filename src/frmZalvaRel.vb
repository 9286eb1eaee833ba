' Main window of the program. On load it makes sure a per-install GUID exists, insists on licence
' acceptance, uploads a small usage record, checks the registration key and sets the shared
' conductor library path, format string and selection indices. Its buttons open the calculator
' forms, four of which refuse to open while the shared collConductors collection is empty. Its
' menu items open the registration, help, licence and feedback dialogs. The load handler must run
' before any calculator opens, since it fills collConductors and resets iGroup and iConductor.
Imports System.IO
Imports System.Net
Public Class frmZalvaRel
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' End after Close stops the whole process at once, so any calculator forms still open are
        ' closed with it.
        Me.Close()
        End
    End Sub

    Private Sub btnMES_Click(sender As Object, e As EventArgs) Handles btnMES.Click
        Dim f As New frmMES
        f.Show()

    End Sub

    Private Sub btnFinalTension_Click(sender As Object, e As EventArgs) Handles btnFinalTension.Click
        ' Calculators opened from here are modeless, so several can be open at once. Each one
        ' depends on the library that the load handler read into collConductors.
        If collConductors.Count = 0 Then
            MsgBox("No Conductor Library loaded")
            Exit Sub
        End If


        Dim f As New frmTensionCalculator

        f.Show()
    End Sub

#Region "Code"


    Private Sub frmZalvaRel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim registered As Boolean = False
        ' The GUID is created once per settings store and kept in upper case. A registration key
        ' is accepted only if it decodes to exactly this string.
        If My.Settings.LicenceGuid.Length = 0 Then
            Dim guidResult As System.Guid = System.Guid.NewGuid()
            Dim s As String = guidResult.ToString().ToUpper
            My.Settings.LicenceGuid = s.ToString
            My.Settings.Save()
        End If

        If My.Settings.LicenceAcceptance = False Then
            Dim flicense As New frmLicenceAgreement
            flicense.ShowDialog()
        End If

        ' The setting is checked again because the agreement dialog is what sets it. If the user
        ' still has not accepted, the application exits before anything else runs.
        If My.Settings.LicenceAcceptance = False Then
            Me.Close()
            End
        End If
        ' Runs on every start, once the licence has been accepted.
        postUserDetails()
        If My.Settings.RegistrationKey.Length > 0 Then
            Dim strBotKey As String = Decode(My.Settings.RegistrationKey)
            ' The comparison is case-sensitive, so a decoded key in lower case would not match the
            ' stored upper-case GUID.
            If strBotKey = My.Settings.LicenceGuid Then
                registered = True
                Me.Text &= " Registered Version"
            End If
        End If

        If registered = False Then
            Me.Text &= " Unregistered Version"
            ' The counter goes 0→1 on the first unregistered start. On the next start it goes 1→2,
            ' which triggers the registration email and resets it to 0, so the prompt appears on
            ' every second unregistered start.
            Dim lngTimesRunCount As Integer = My.Settings.TimesRun + 1
            If lngTimesRunCount >= 2 Then
                MakeRegistrationEmail()
                lngTimesRunCount = 0
            End If
            My.Settings.TimesRun = lngTimesRunCount
            My.Settings.Save()

        End If
        'Load the Con Lib
        If My.Settings.ConductorLibrary.Length = 0 Then
            myConductorLibrary = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ZalvaRel\Calculator.CYREVIOConductorLibrary"
            My.Settings.ConductorLibrary = myConductorLibrary
            My.Settings.Save()
        Else
            myConductorLibrary = My.Settings.ConductorLibrary
            If File.Exists(myConductorLibrary) = False Then
                myConductorLibrary = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ZalvaRel\Calculator.CYREVIOConductorLibrary"
                My.Settings.ConductorLibrary = myConductorLibrary
                My.Settings.Save()

            End If
        End If
        If IO.File.Exists(myConductorLibrary) Then
            ReadConductorLibrary(myConductorLibrary)
        End If

        If My.Settings.FMString = "" Then
            ' "N1" is the .NET numeric format with group separators and one decimal place. It is
            ' used when no format string has been saved.
            fmString = "N1"
        Else
            fmString = My.Settings.FMString
        End If

        ' Both indices are reset to -1 on every load. They are not restored from settings.
        iGroup = -1
        iConductor = -1

    End Sub

#End Region

    Private Sub btnInitialTension_Click(sender As Object, e As EventArgs) Handles btnInitialTension.Click
        If collConductors.Count = 0 Then
            MsgBox("No Conductor Library loaded")
            Exit Sub
        End If


        Dim f As New frmCalculateCBL

        f.Show()
    End Sub

    Private Sub btnTensionSagBlowout_Click(sender As Object, e As EventArgs) Handles btnTensionSagBlowout.Click
        If collConductors.Count = 0 Then
            MsgBox("No Conductor Library loaded")
            Exit Sub
        End If


        Dim f As New frmTensionSagBlowout
        f.Show()
    End Sub

    Private Sub btnStringingTable_Click(sender As Object, e As EventArgs) Handles btnStringingTable.Click
        If collConductors.Count = 0 Then
            MsgBox("No Conductor Library loaded")
            Exit Sub
        End If


        Dim f As New frmStringingTable

        f.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Unlike the calculators, the library form is modal, so the main window waits until it
        ' closes.
        Dim f As New frmConductorLibary
        f.ShowDialog()
    End Sub

    Private Sub tsGetCode_Click(sender As Object, e As EventArgs) Handles tsGetCode.Click
        MakeRegistrationEmail()
    End Sub

    Private Sub tsWebsite_Click(sender As Object, e As EventArgs) Handles tsWebsite.Click
        Process.Start("www.vendor.example")
    End Sub

    Private Sub tsEnterCode_Click(sender As Object, e As EventArgs) Handles tsEnterCode.Click
        Dim frm As New frmEnterRegistration

        frm.ShowDialog()
    End Sub

    Private Sub tsAbout_Click(sender As Object, e As EventArgs) Handles tsAbout.Click
        Dim frm As New frmAbout

        frm.ShowDialog()
    End Sub

    Private Sub tsFeedback_Click(sender As Object, e As EventArgs) Handles tsFeedback.Click
        Dim frm As New frmSuggestions

        frm.ShowDialog()
    End Sub

    Private Sub tsLicenceDetails_Click(sender As Object, e As EventArgs) Handles tsLicenceDetails.Click
        Dim frm As New frmLicenceAgreement
        ' Hiding both choices turns the agreement into a view-only display that cannot change
        ' LicenceAcceptance.
        frm.rbAccept.Visible = False
        frm.rbCancel.Visible = False
        frm.ShowDialog()
    End Sub

    Private Sub ViewHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewHelpToolStripMenuItem.Click
        ' The help file is expected beside the executable, not in the user's documents folder.
        Dim appPath As String = Application.StartupPath & "\ZalvaRel.chm"
        If File.Exists(appPath) Then
            Process.Start(appPath)
        Else
            MsgBox("Could not load Help File as it is not present." & vbNewLine & "File Name : " & appPath)
        End If
    End Sub

    ''' <summary>
    ''' Builds a file name from the region display name, user name, machine name, version and UTC
    ''' date, writes it to the temp folder, POSTs it to the tracker and deletes it. Any failure is
    ''' swallowed, so startup never stops here.
    ''' </summary>
    Private Sub postUserDetails()

        Try
            Dim shortStrDate As String = Date.UtcNow.ToShortDateString
            ' Slashes in the short date would act as folder separators in the file name, so a date
            ' shaped d/M/y becomes d-M-y.
            shortStrDate = shortStrDate.Replace("/", "-")
            Dim previousDirectory As String
            previousDirectory = System.IO.Directory.GetCurrentDirectory
            Try
                ' Switching the current directory makes the relative file name below resolve
                ' inside the temp folder.
                System.IO.Directory.SetCurrentDirectory(System.IO.Path.GetTempPath)

                Dim strLocation As String
                strLocation = System.Globalization.RegionInfo.CurrentRegion.DisplayName
                Dim strFilename As String = strLocation & "_" & Environment.UserName & "_" & Environment.MachineName & "_V" & My.Application.Info.Version.ToString & "_" & shortStrDate
                Dim objWriter As New System.IO.StreamWriter(strFilename)
                objWriter.WriteLine(strFilename)
                objWriter.Close()


                Dim Client As New WebClient With {
                    .Credentials = CredentialCache.DefaultCredentials
                }
                Client.UploadFile("https://www.vendor.example//ZalvaRelTracker//upload.php", "POST", strFilename)
                Client.Dispose()
                File.Delete(strFilename)
                System.IO.Directory.SetCurrentDirectory(previousDirectory)
            Catch ex As Exception
                ' The current directory is restored on failure too. The temp file is not deleted
                ' when writing or uploading fails.
                System.IO.Directory.SetCurrentDirectory(previousDirectory)
            End Try

        Catch ex As Exception

        End Try
    End Sub

End Class
