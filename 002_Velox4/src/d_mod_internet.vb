''' <summary>
''' Sends mail and opens links through the shell or through Outlook automation, and shows the About
''' dialog. d_SendEMail builds a mailto URI from escaped fields and hands it to the default mail
''' handler. d_SendEMailOutlook late-binds to Outlook and retries showing a new message until it
''' succeeds or the user cancels. It then fills the message and returns the COM error number, which
''' is 0 on success or cancel.
''' </summary>
Module d_mod_internet

    Public Sub d_OpenURL(ByRef URL As String)
        Process.Start(URL)
    End Sub

    Public Sub d_SendEMail(ByRef MainAddress As String, ByRef CC As String, ByRef BCC As String,
                        ByRef Subject As String, ByRef Body As String, ByRef Attachment As String)
        Dim URL As String = ""
        Dim StrTmp As String = ""
        ' The address is inserted unescaped; because the "mailto:" prefix is always added, the
        ' final length test is always true.
        If Len(MainAddress) <> 0 Then URL = MainAddress
        If Len(CC) <> 0 Then StrTmp += "&CC=" & System.Uri.EscapeDataString(CC)
        If Len(BCC) <> 0 Then StrTmp += "&BCC=" & System.Uri.EscapeDataString(BCC)
        If Len(Subject) <> 0 Then StrTmp += "&Subject=" & System.Uri.EscapeDataString(Subject)
        If Len(Body) <> 0 Then StrTmp += "&Body=" & System.Uri.EscapeDataString(Body)
        ' The mailto URI built here carries no attachments, so a non-empty value only shows a
        ' warning and is dropped.
        If Len(Attachment) <> 0 Then MsgBox("&Attach / &Attachment pas supportés !")
        URL = "mailto:" & URL
        ' Each field is collected with a leading "&", and overwriting the first character with "?"
        ' starts the query: "&Subject=Hi&Body=x" becomes "?Subject=Hi&Body=x".
        If Len(StrTmp) <> 0 Then Mid(StrTmp, 1, 1) = "?"
        URL &= StrTmp
        If Len(URL) <> 0 Then Process.Start(URL)
    End Sub

    Public Function d_SendEMailOutlook(ByRef MainAddress As String, ByRef CC As String, ByRef BCC As String,
                        ByRef Subject As String, ByRef Body As String, ByRef Attachment() As String) As Integer
        Dim Outlook As Object
        Dim OutlookMessage As Object
        Dim TheError As Integer
        Dim opOK As String
        'Lancer Outlook si nécessaire
        On Error Resume Next
        ' If Outlook cannot be created, that error number is returned and nothing else happens.
        Outlook = CreateObject("Outlook.Application")
        TheError = Err.Number
        On Error GoTo 0
        If TheError = 0 Then
            ' Item type 0 asks Outlook for a mail item.
            OutlookMessage = Outlook.CreateItem(0)
            Dim er As Boolean
            Do
                er = False
                On Error Resume Next
                OutlookMessage.Display()
                TheError = Err.Number
                opOK = Err.Description
                On Error GoTo 0

                ' Choosing Cancel clears TheError to end the loop and sets er, so the message is
                ' left unfilled and 0 is returned; OK retries Display.
                If TheError Then
                    If d_Message("Outlook : " & opOK, "", Msg_Icons.Information, Msg_Buttons.OkCancel,
                                 Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Cancel Then
                        TheError = 0
                        er = True
                    End If
                End If
            Loop Until TheError = 0

            If Not er Then
                With OutlookMessage
                    .To = MainAddress
                    .CC = CC
                    .BCC = BCC
                    .Subject = Subject
                    ' The given body goes before whatever the new item already contains, separated
                    ' by a line break.
                    .Body = Body & vbCrLf & .Body
                    'Attachments
                    If Attachment IsNot Nothing Then
                        For Each m In Attachment
                            ' Empty entries in the array are skipped.
                            If m <> vbNullString Then .Attachments.Add(m)
                        Next
                    End If
                End With
            End If

            OutlookMessage = Nothing
            Outlook = Nothing

        End If
        Return TheError
    End Function

    Public Sub x_AProposDe()

        Call frmAProposDe.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, so it is disposed explicitly
        ' afterwards.
        Call frmAProposDe.Dispose()

    End Sub

End Module
