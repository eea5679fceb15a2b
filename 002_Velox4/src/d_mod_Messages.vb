''' <summary>
''' Shows message boxes through MsgBox. d_Message puts InsText in place of each "#" in the text,
''' sums the button, icon and default-button flags into one style, adds the system-modal flag when
''' asked, and uses the short software name as the title. d_MessageOk and d_MessageEnCours call
''' d_Message with fixed choices.
''' </summary>
Module d_mod_Messages
    Enum Msg_Buttons
        OkOnly = vbOKOnly
        OkCancel = vbOKCancel
        AbortRetry = vbAbortRetryIgnore
        YesNoCancel = vbYesNoCancel
        YesNo = vbYesNo
        RetryCancel = vbRetryCancel
    End Enum
    Enum Msg_DefaultButtons
        Default_Button1 = vbDefaultButton1
        Default_Button2 = vbDefaultButton2
        Default_Button3 = vbDefaultButton3
    End Enum
    Enum Msg_Style
        Application = vbApplicationModal
        System = vbSystemModal
    End Enum

    Public Sub d_MessageOk(ByVal MsgText As String, ByVal InsTexte As String, ByVal IconToShow As Msg_Icons)
        d_Message(MsgText, InsTexte, IconToShow, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
    End Sub

    Public Function d_Message(ByVal MsgText As String, Optional ByVal InsText As String = "", Optional ByVal IconToShow As Msg_Icons = Msg_Icons.Information, Optional ByVal Buttons As Msg_Buttons = Msg_Buttons.OkOnly, Optional ByVal DefaultButton As Msg_DefaultButtons = Msg_DefaultButtons.Default_Button1, Optional ByVal Style As Msg_Style = Msg_Style.Application) As MsgBoxResult
        Dim TmpMsg As String
        Dim TmpStyle As Integer

        'Transformer le texte du message
        If MsgText.IndexOf("#") = -1 Then
            TmpMsg = MsgText
        Else
            ' Replace acts on every "#", so "Fichier # absent" with "a.txt" gives "Fichier a.txt
            ' absent".
            TmpMsg = MsgText.Replace("#", InsText)
        End If

        'Déterminer le style du message
        TmpStyle = Buttons + IconToShow + DefaultButton
        ' vbApplicationModal is 0, so only the system-modal choice changes the sum.
        If Style <> Msg_Style.Application Then TmpStyle = TmpStyle + Style

        'Afficher le message
        Return MsgBox(TmpMsg, TmpStyle, d_mod_Traductions.GtNomLogicielCourt)
    End Function

    Public Sub d_MessageEnCours()
        d_MessageOk(d_TraduitTexte("En cours d'adaptation."), "", Msg_Icons.Information)
    End Sub


End Module
