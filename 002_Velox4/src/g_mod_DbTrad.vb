' Looks up translated text in the database at GtFichierTrad. The connection opens on the first
' lookup and stays open until FermeDbTrad. trad_LireTraduction picks a language column and an
' origin letter, queries by key, and returns the caller's default whenever the key, language,
' origin or stored text is missing.
Imports System.Data.OleDb

Module g_mod_DbTrad

    ''' <summary>
    ''' Origin of a translation: D for list labels, A for articles by reference.
    ''' </summary>
    Public Enum eOriTraduction As Byte
        D = 1
        A = 2
    End Enum

    ''' <summary>
    ''' Cnx, DataReader and SqlCmd are shared by every call of this module.
    ''' </summary>
    Private Cnx As OleDbConnection
    Private DataReader As OleDbDataReader
    Private SqlCmd As OleDbCommand

    '++
    Public Sub OuvreDbTrad()

        If (Cnx Is Nothing) Then
            Cnx = OpenConnection(GtFichierTrad, 3)
        End If

    End Sub

    '++
    Public Function trad_LireTraduction(ByVal Cle As String, ByVal Origine As Byte, ByVal Langue As String, ByVal Defaut As String) As String
        Dim TmpSQL As String
        Dim TmpResult As String = ""
        ' Langue is implicitly converted to a Byte, so "2" selects column tLangue2.
        Dim TmpLg As Byte = Langue
        Dim TmpOrigine As String = String.Empty

        Cle = DSIRTrim(Cle)
        ' Blank keys and "*" skip the database.
        If Cle = "" Then
            Return Defaut
        ElseIf Cle = "*" Then
            Return Defaut
        End If

        ' Only languages 1 to 4 have columns. Any other value returns Defaut.
        If TmpLg >= 1 And TmpLg <= 4 Then

            Select Case Origine
                Case eOriTraduction.D : TmpOrigine = "D"
                Case eOriTraduction.A : TmpOrigine = "A"
                Case Else : TmpOrigine = String.Empty
            End Select

            If Not String.IsNullOrEmpty(TmpOrigine) Then

                OuvreDbTrad()

                ' The column number and origin letter in the SQL come only from the range check
                ' and the Select above. The key travels as the positional "?" parameter.
                TmpSQL = "SELECT tLangue" & TmpLg & " FROM tbl_Traductions WHERE tOrigine='" & TmpOrigine & "' AND tCle=?"

                Debug.Print(Cle & " : " & TmpSQL)

                SqlCmd = New OleDbCommand(TmpSQL, Cnx)
                SqlCmd.Parameters.AddWithValue("@Cle", Cle)
                DataReader = SqlCmd.ExecuteReader
                ' If several rows match, the last one read wins. A NULL cell gives Defaut.
                While DataReader.Read
                    If Not DataReader.IsDBNull(0) Then
                        TmpResult = DataReader(0).ToString
                    Else
                        TmpResult = Defaut
                    End If
                End While
                ' No matching row, or an empty translation, also falls back to Defaut.
                If TmpResult = "" Then TmpResult = Defaut
                DataReader.Close()

            Else
                TmpResult = Defaut
            End If

        Else
            TmpResult = Defaut
        End If

        Return TmpResult

    End Function

    '++
    Public Sub FermeDbTrad()
        CloseConnection(Cnx)
    End Sub

End Module
