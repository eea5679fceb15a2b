''' <summary>
''' Loads flag definitions from System_VLX.mdb and sends each flag read or write to an INI file.
''' sys_Init must run before ReadFlag or WriteFlag, because both query DataTableFlagDef, which it
''' fills. Each definition row has a station bit that chooses the file and section. Station flags go
''' to the station file under "Station flags", and all others go to the company file under
''' "Enterprise flags". The row's type letter then chooses boolean (B), numeric (O, I, L, S, C) or
''' string handling. sys_CloseDB closes the connection that sys_Init opened.
''' </summary>
Module g_mod_DbSystem

    ''' <summary>
    ''' Stays open from sys_Init until sys_CloseDB.
    ''' </summary>
    Private CnxSys As OleDb.OleDbConnection

    Public DataTableFlagDef As System_VLX.tbl_FlagDefinitionDataTable
    Public TableAdapterFlagDef As System_VLXTableAdapters.tbl_FlagDefinitionTableAdapter

    '++
    Public Sub sys_Init()
        CnxSys = OpenConnection(GtCheminSystemMDB & "System_VLX.mdb", 1)
        ' If no connection is returned, the adapter and DataTableFlagDef stay Nothing.
        If CnxSys IsNot Nothing Then
            Try
                TableAdapterFlagDef = New System_VLXTableAdapters.tbl_FlagDefinitionTableAdapter
                TableAdapterFlagDef.Connection = CnxSys
                DataTableFlagDef = TableAdapterFlagDef.GetData()
            Catch ex As Exception
                ' Any failure while loading definitions ends the whole application after the
                ' message.
                MessageBox.Show(ex.Message, "System_VLX.mdb", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End Try
        End If
    End Sub

    '++
    Public Function ReadFlag(ByVal Key As String)
        ' The key must match tNomFlag exactly, including case. With duplicate names the first row
        ' wins, and with no match Flag is Nothing.
        Dim Flag As System_VLX.tbl_FlagDefinitionRow = (From NomDuFlag In DataTableFlagDef Where NomDuFlag.tNomFlag.Equals(Key) Select NomDuFlag).FirstOrDefault
        If (RecordExist(Flag)) Then
            If (Flag.bFlagStation) Then
                Select Case Flag.tTypeFlag
                    Case "B" : Return d_cls_IniFiles.ReadIniStation(vbBoolean, "Station flags", Key, Flag.tValeurParDefaut)
                    ' Numeric flag types come back as a Double from Val, not as text.
                    Case "O", "I", "L", "S", "C" : Return d_cls_IniFiles.ReadIniStation(255, "Station flags", Key, Flag.tValeurParDefaut)
                    Case Else : Return d_cls_IniFiles.ReadIniStation(vbString, "Station flags", Key, Flag.tValeurParDefaut)
                End Select
            Else
                Select Case Flag.tTypeFlag
                    Case "B" : Return d_cls_IniFiles.ReadIniSociete(vbBoolean, "Enterprise flags", Key, Flag.tValeurParDefaut)
                    Case "O", "I", "L", "S", "C" : Return d_cls_IniFiles.ReadIniSociete(255, "Enterprise flags", Key, Flag.tValeurParDefaut)
                    Case Else : Return d_cls_IniFiles.ReadIniSociete(vbString, "Enterprise flags", Key, Flag.tValeurParDefaut)
                End Select
            End If
        Else
            ' In normal runs an unknown key returns "" with no message. Only when GbVisualBasic is
            ' set does it show a message and pause.
            If GbVisualBasic Then
                MessageBox.Show("System_VLX.mdb : Flag '" & Key & "' n'existe pas !")
                Stop
            End If
            Return ""
        End If
    End Function

    '++
    Public Sub WriteFlag(ByVal Key As String, ByVal Value As String)

        ' Unlike ReadFlag, an unknown key here always shows the message; it stops only when GbVisualBasic is set.
        Dim Flag As List(Of System_VLX.tbl_FlagDefinitionRow) = (From NomDuFlag In DataTableFlagDef Where NomDuFlag.tNomFlag.Equals(Key) Select NomDuFlag).ToList
        ' Only the first matching definition is used, the same as in ReadFlag.
        If (Flag.Count > 0) Then
            If (Flag(0).bFlagStation) Then
                Select Case Flag(0).tTypeFlag
                    ' Value is passed as text. For a boolean flag, API_WriteIniFile turns "True"
                    ' or "-1" into "-1".
                    Case "B" : d_cls_IniFiles.WriteIniStation(vbBoolean, "Station flags", Key, Value)
                    Case "O", "I", "L", "S", "C" : d_cls_IniFiles.WriteIniStation(255, "Station flags", Key, Value)
                    Case Else : d_cls_IniFiles.WriteIniStation(vbString, "Station flags", Key, Value)
                End Select
            Else
                Select Case Flag(0).tTypeFlag
                    Case "B" : d_cls_IniFiles.WriteIniSociete(vbBoolean, "Enterprise flags", Key, Value)
                    Case "O", "I", "L", "S", "C" : d_cls_IniFiles.WriteIniSociete(255, "Enterprise flags", Key, Value)
                    Case Else : d_cls_IniFiles.WriteIniSociete(vbString, "Enterprise flags", Key, Value)
                End Select
            End If
        Else
            MessageBox.Show("System_VLX.mdb : Flag '" & Key & "' n'existe pas !")
            If GbVisualBasic Then
                Stop
            End If
        End If
    End Sub

    '++
    Public Sub sys_CloseDB()
        CloseConnection(CnxSys)
    End Sub

End Module
