''' <summary>
''' Reads and writes typed values in INI-style files through GetPrivateProfileString and
''' WritePrivateProfileString. API_ReadIniFile and API_WriteIniFile do all the work. The Societe,
''' Station, EVRALIX and XXX wrappers pass through their arguments and fix the file path:
''' GtFichierSociete, GtFichierStation, GtFichierDSI, or one the caller gives. A type code chooses
''' the conversion: 255 for numbers, vbString for plain text, and vbBoolean for values stored as
''' "-1" or "0". Any other code shows a message and breaks into the debugger.
''' </summary>
Public Class d_cls_IniFiles

#Region " Provide windows API functions "

    ' GetPrivateProfileString and WritePrivateProfileString are the managed ones of stubs/Win32
    ' (Kernel32): the Windows DLL cannot load here.

#End Region

    '++
    Public Shared Function API_ReadIniFile(ByVal vbVarType As Short, ByVal FileName As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As Object
        Dim MyStr As String
        Dim retVal As Int16
        Dim MyLen As Integer = 255

        ' The buffer starts as 255 spaces. GetPrivateProfileString fills it and returns how many
        ' characters it copied.
        MyStr = Space(MyLen)
        retVal = GetPrivateProfileString(SectionName, KeyName, DefaultValue, MyStr, MyLen, FileName)

        Dim success As Boolean
        While Not success

            ' A count below MyLen - 1 means the value fit in the buffer. Otherwise the value may
            ' be cut off, so the buffer doubles and the read is repeated. For example, a
            ' 300-character value returns 254 with 255, then 300 with 510, and 300 < 509 trims it
            ' to 300.
            If retVal < MyLen - 1 Then
                MyStr = Left(MyStr, retVal)
                success = True
            Else
                MyLen = MyLen * 2
                MyStr = Space(MyLen) ' rebuild the buffer with new length
                retVal = GetPrivateProfileString(SectionName, KeyName, DefaultValue, MyStr, MyLen, FileName)
                ' A zero count on a retry also ends the loop. The untrimmed buffer is then
                ' replaced by the default just below.
                If retVal = 0 Then success = True ' exit the loop
            End If

        End While

        ' Zero characters returns DefaultValue as given. This covers both a missing key and a key
        ' whose value is empty.
        If retVal = 0 Then
            MyStr = DefaultValue
        End If


        Dim TmpVarReturn As Object = ""

        Select Case vbVarType
            Case 255
                ' Val reads only the leading number and returns a Double. "12abc" gives 12, and
                ' non-numeric text gives 0.
                TmpVarReturn = Val(MyStr)
            Case vbString
                TmpVarReturn = MyStr
            Case vbBoolean
                ' Only the exact text "-1" reads as True. "True" or "1" read as False.
                If MyStr = "-1" Then TmpVarReturn = True Else TmpVarReturn = False
            Case Else
                MsgBox("Reading .ini file :Type not allowed !")
                Debugger.Break()
        End Select

        Return TmpVarReturn

    End Function

    '++
    Public Shared Sub API_WriteIniFile(ByVal vbVarType As Short, ByVal FileName As String, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As Object)
        Dim RetourFonction As Boolean
        Dim MyValue As String = ""

        Select Case vbVarType
            ' Str puts a leading space before positive numbers (5 becomes " 5"), and LTrim removes
            ' it. Str always writes "." as the decimal point, which matches Val on reading.
            Case 255 : MyValue = LTrim(Str(d_txtNumVal(Value)))
            Case vbString : MyValue = Value
            Case vbBoolean
                ' Matching ignores case and outer spaces, and accepts English, French and Spanish
                ' words. Any other text is converted numerically: only -1 gives "-1", so "2" is
                ' stored as "0".
                Select Case UCase(Trim(Value))
                    Case "-1", "TRUE", "VRAI", "VERDADERO" : MyValue = "-1"
                    Case "0", "FALSE", "FAUX", "FALSO" : MyValue = "0"
                    Case Else : If CInt(Val(Value)) = -1 Then MyValue = "-1" Else MyValue = "0"
                End Select
            Case Else
                ' After this message, execution goes on to the write with MyValue still empty.
                MsgBox("Writing .ini file :Type not allowed !")
                Debugger.Break()
        End Select

        ' api
        RetourFonction = WritePrivateProfileString(SectionName, KeyName, MyValue, FileName)
        ' A failed write raises no exception. It only shows the file, section, key and
        ' Err.LastDllError.
        If RetourFonction = False Then MsgBox("Edit ini file failed" & vbNewLine & vbNewLine _
                                          & "File : " & FileName & vbNewLine _
                                          & "SectionName : " & SectionName & vbNewLine _
                                          & "KeyName : " & KeyName & vbNewLine & vbNewLine _
                                          & "Errorcode : " & Err.LastDllError, MsgBoxStyle.Exclamation)

    End Sub

    '++
    Public Shared Function ReadIniSociete(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As Object
        ' Company-wide settings come from GtFichierSociete. The station wrappers use
        ' GtFichierStation the same way.
        Return API_ReadIniFile(vbVarType, GtFichierSociete, SectionName, KeyName, DefaultValue)
    End Function

    '++
    Public Shared Function ReadIniStation(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As Object
        Return API_ReadIniFile(vbVarType, GtFichierStation, SectionName, KeyName, DefaultValue)
    End Function

    '++
    Public Shared Function ReadIniXXX(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String, ByVal Fichier As String) As Object
        Return API_ReadIniFile(vbVarType, Fichier, SectionName, KeyName, DefaultValue)
    End Function

    '++
    Public Shared Sub WriteIniSociete(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String)
        API_WriteIniFile(vbVarType, GtFichierSociete, SectionName, KeyName, Value)
    End Sub

    '++
    Public Shared Sub WriteIniStation(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String)
        API_WriteIniFile(vbVarType, GtFichierStation, SectionName, KeyName, Value)
    End Sub

    '++
    Public Shared Sub WriteIniXXX(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String, ByVal Fichier As String)
        API_WriteIniFile(vbVarType, Fichier, SectionName, KeyName, Value)
    End Sub

    '++
    Public Shared Sub WriteIniEVRALIX(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String)
        ' The EVRALIX pair reads and writes GtFichierDSI.
        API_WriteIniFile(vbVarType, GtFichierDSI, SectionName, KeyName, Value)
    End Sub

    '++
    Public Shared Function ReadIniEVRALIX(ByVal vbVarType As Short, ByVal SectionName As String, ByVal KeyName As String, ByVal wDefault As String) As Object
        Return API_ReadIniFile(vbVarType, GtFichierDSI, SectionName, KeyName, wDefault)
    End Function

End Class
