Namespace My
    ''' <summary>
    ''' The compiler supplies the rest of My.Application and its Sub Main; this part names the
    ''' main form.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZalvaRel.frmZalvaRel
        End Sub
    End Class
End Namespace
