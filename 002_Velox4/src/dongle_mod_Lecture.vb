Module dongle_mod_Lecture
   '-----------------------------------------------------------------------------------------------------------------------------------------------
   '* Déclaration des variables DSI pour la lecture et vérification de la clé
   '-----------------------------------------------------------------------------------------------------------------------------------------------
   Public GbCleDSI As Boolean
   Public Cle_Presente As Boolean
   Public VariableCommand As String
   Public GtNomServeurCle As String

   ''' <summary>
   ''' The letter for the day is capped at 'Z' by limiting day to 26. Month 1 to 12 gives 'I' to
   ''' 'T', so day 5, month 3 gives "EK".
   ''' </summary>
   Public Function MotDePasseDuJour() As String
      'Coder le mot de passe du jour
      Dim nDay As Short
      Dim nMonth As Short
      Dim dValue As Integer
      Dim sValue As String

      nDay = Now.Day
      If nDay > 26 Then nDay = 26
      nMonth = Now.Month

      ' CInt rounds the OLE date, so from noon on, the number is the next day's.
      dValue = CInt(Now.ToOADate)

      sValue = Chr(64 + nDay) & Chr(72 + nMonth)
      Return (sValue & dValue)

   End Function

End Module
