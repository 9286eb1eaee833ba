' Stand-in for Outlook, a host program that these machines do not have. CreateObject
' ("Outlook.Application") finds this class through its ProgId when the DLL lies beside the
' program. A mail item's Display shows the message in a modal message box; nothing is sent.
Imports System.Runtime.InteropServices

<ProgId("Outlook.Application")>
Public Class Application
    ''' <summary>
    ''' Item type 0 is a mail item, the only kind the program asks for.
    ''' </summary>
    Public Function CreateItem(ByVal ItemType As Integer) As MailItem
        Return New MailItem
    End Function
End Class

Public Class MailItem
    Public [To] As String
    Public Subject As String
    Public Body As String

    Public Sub Display(ByVal Modal As Boolean)
        MsgBox("To: " & [To] & vbNewLine & "Subject: " & Subject & vbNewLine & vbNewLine & Body, MsgBoxStyle.OkOnly, Subject)
    End Sub
End Class
