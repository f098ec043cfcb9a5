' Stand-in for Outlook, which RequestAddress reaches through CreateObject("Outlook.Application").
' Mail can't leave this machine: Send writes the message as a text file into the outbox folder,
' the environment variable OUTLOOK_OUTBOX where set, else the Outbox folder beside the program.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    ''' <summary>
    ''' Found by CreateObject through its ProgId; it only makes mail items.
    ''' </summary>
    <ComVisible(True), ProgId("Outlook.Application")>
    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As MailItem
            Return New MailItem
        End Function
    End Class

    Public Class Recipients
        Friend Names As New List(Of String)

        Public Sub Add(ByVal Name As String)
            Names.Add(Name)
        End Sub
    End Class

    ''' <summary>
    ''' A message that Send leaves in the outbox as To, Recipients and Subject lines, a blank line and
    ''' the body.
    ''' </summary>
    Public Class MailItem
        Public Property [To] As String
        Public Property Subject As String
        Public Property Body As String
        Public ReadOnly Property Recipients As New Recipients

        Public Sub Send()
            Dim outbox As String = Environment.GetEnvironmentVariable("OUTLOOK_OUTBOX")
            If String.IsNullOrEmpty(outbox) Then outbox = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox")
            Directory.CreateDirectory(outbox)
            File.WriteAllText(Path.Combine(outbox, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt"),
                "To: " & [To] & vbCrLf & "Recipients: " & String.Join("; ", Recipients.Names) & vbCrLf & "Subject: " & Subject & vbCrLf & vbCrLf & Body)
        End Sub
    End Class

End Namespace
