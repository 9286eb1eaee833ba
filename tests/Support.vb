Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared steps of the tests: the starter library loaded as the main window loads it, and a
''' timer that answers the modal windows a job opens.
''' </summary>
Friend Module Support
    Friend ReadOnly StarterLibrary As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Calculator.CYREVIOConductorLibrary")

    ''' <summary>
    ''' Reads the starter library and picks its conductor "ACSR 54/7/3.53" (group 0, index 2),
    ''' as a user's earlier choice would.
    ''' </summary>
    Friend Sub LoadStarterLibrary()
        myConductorLibrary = StarterLibrary
        ReadConductorLibrary(StarterLibrary)
        If fmString Is Nothing Then fmString = "N1"
        SavedMES = 300
        iGroup = 0
        iConductor = 2
    End Sub

    ''' <summary>
    ''' Runs body while each modal window it opens is handed once to answer, from the message loop,
    ''' and answer must close it. Every message box is answered Yes (or OK); its text, which Mono
    ''' keeps in msgbox_text, is returned.
    ''' </summary>
    Friend Function Answering(body As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim deadline As Date = Now.AddSeconds(30)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso f.Visible AndAlso (Not handled.Contains(f) OrElse Now > deadline) Then
                        handled.Add(f)
                        Dim text = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm").GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If text.DeclaringType.IsInstanceOfType(f) Then
                            messages.Add(CStr(text.GetValue(f)))
                            f.DialogResult = DialogResult.Yes
                        ElseIf answer IsNot Nothing AndAlso Now <= deadline Then
                            f.BeginInvoke(answer, f)
                        Else
                            f.Close()
                        End If
                    End If
                Next
            End Sub
        t.Start()
        Try
            body()
        Finally
            t.Dispose()
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Answers a file dialog whose FileName was set beforehand by pressing its Save or Open button.
    ''' </summary>
    Friend Sub Press(dialog As Form, button As String)
        dialog.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
    End Sub

    ''' <summary>
    ''' Makes and shows a form as the main window does, so its Load runs.
    ''' </summary>
    Friend Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
