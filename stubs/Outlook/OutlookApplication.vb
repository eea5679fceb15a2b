' A plain stand-in for Outlook's automation object (ProgId Outlook.Application): its mail item
' keeps recipients, subject, body and attachments, and writes the message to a file in
' <temp>/Outlook when it is shown (again at each later change, as the shown message follows
' them) or sent.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Outlook.Application")>
Friend Class OutlookApplication

    ''' <summary>0 is a mail item, the only kind the code creates.</summary>
    Public Function CreateItem(ByVal ItemType As Integer) As Object
        Return New OutlookMailItem
    End Function

End Class

Friend Class OutlookMailItem

    Private ReadOnly fileName As String = Path.Combine(Path.GetTempPath(), "Outlook", Guid.NewGuid().ToString("N") & ".eml")
    Private shown As Boolean
    Private mTo, mCC, mBCC, mSubject, mBody As String

    Public ReadOnly Attachments As New OutlookAttachments(Me)

    Public Property [To] As String
        Get
            Return mTo
        End Get
        Set(ByVal value As String)
            mTo = value : Changed()
        End Set
    End Property

    Public Property CC As String
        Get
            Return mCC
        End Get
        Set(ByVal value As String)
            mCC = value : Changed()
        End Set
    End Property

    Public Property BCC As String
        Get
            Return mBCC
        End Get
        Set(ByVal value As String)
            mBCC = value : Changed()
        End Set
    End Property

    Public Property Subject As String
        Get
            Return mSubject
        End Get
        Set(ByVal value As String)
            mSubject = value : Changed()
        End Set
    End Property

    Public Property Body As String
        Get
            Return mBody
        End Get
        Set(ByVal value As String)
            mBody = value : Changed()
        End Set
    End Property

    Public Sub Display()
        shown = True
        Save()
    End Sub

    Public Sub Send()
        Save()
    End Sub

    Friend Sub Changed()
        If shown Then Save()
    End Sub

    Private Sub Save()
        Dim text As New System.Text.StringBuilder
        text.Append("To: ").AppendLine(mTo).Append("Cc: ").AppendLine(mCC).Append("Bcc: ").AppendLine(mBCC).Append("Subject: ").AppendLine(mSubject)
        For Each a As String In Attachments.Files
            text.Append("X-Attachment: ").AppendLine(a)
        Next
        text.AppendLine().Append(mBody)
        Directory.CreateDirectory(Path.GetDirectoryName(fileName))
        File.WriteAllText(fileName, text.ToString())
    End Sub

End Class

Friend Class OutlookAttachments

    Private ReadOnly item As OutlookMailItem
    Friend ReadOnly Files As New List(Of String)

    Friend Sub New(ByVal item As OutlookMailItem)
        Me.item = item
    End Sub

    Public Sub Add(ByVal Source As String)
        Files.Add(Source)
        item.Changed()
    End Sub

End Class
