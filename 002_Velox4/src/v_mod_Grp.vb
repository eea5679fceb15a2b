' Allocates group ids and fills a TreeView with the group hierarchy held in GDataTableGrp.
' GrpGetNewId queries tbl_Grp through GcnVelox for the next free IdGrp inside a block of 1048576
' ids chosen by Mi_IdCurrentUser. ShowGrp adds a fixed "Global" root, puts each top-level or
' orphaned group under it, and lets InitChild add descendants recursively. Node keys are "G"
' followed by the IdGrp, and InitChild reads the id back from that key.
Imports System
Imports System.Data.OleDb
Imports System.Math
Imports System.Collections.Generic
Imports System.Linq

Friend Module v_mod_Grp
    Private Mi_IdCurrentUser As Integer
    ''' <summary>
    ''' Size of each id block, 2^20: block n covers ids from n*1048576 up to (n+1)*1048576.
    ''' </summary>
    Private Const Ml_IdPower As Integer = 1048576

    Function GrpGetNewId() As Integer
        Const Call_IdCurrentUser As String = "IdGrp"
        Const Call_Table As String = "tbl_Grp"
        Dim L_old As Integer
        Dim L_del As Integer
        Dim Ll_val As Object
        Dim Cmd As OleDbCommand
        Dim sSql As String
        'Rechercher le max du groupe existant
        L_old = Mi_IdCurrentUser * Ml_IdPower
        'Générer un nouveau pour continuité
        If Mi_IdCurrentUser = 2047 Then 'Dernier groupe
            ' For block 2047, the next block start, 2048*1048576 = 2^31, does not fit in an
            ' Integer, so the bound is built as L_old - 1 + 1048576, one below that start.
            L_del = L_old - 1 : L_del = L_del + Ml_IdPower
        Else
            L_del = (Mi_IdCurrentUser + 1) * Ml_IdPower
        End If
        sSql = "SELECT MAX(" + Call_IdCurrentUser + ") AS Maximum FROM " + Call_Table
        sSql = sSql + " WHERE ((" + Call_IdCurrentUser + " > " & L_old & ")"
        sSql = sSql + " AND " + "(" + Call_IdCurrentUser + " < " & L_del & "))"
        Cmd = New OleDbCommand(sSql, GcnVelox)
        Ll_val = Cmd.ExecuteScalar
        If Not IsDBNull(Ll_val) Then GrpGetNewId = Ll_val + 1
        ' With no row in the block, the function value stays 0, so the first id is L_old + 1; for
        ' block 3 that is 3145729.
        If GrpGetNewId = 0 Then GrpGetNewId = L_old + 1
        If GrpGetNewId > L_del Then
            Stop
        End If
    End Function

    Public Sub ShowGrp(ByRef Tvw As System.Windows.Forms.TreeView)
        d_DebutAttente(False)
        Dim NewGrp As System.Windows.Forms.TreeNode
        Dim ClsGrp As System.Windows.Forms.TreeNode
        Dim IdGrp As Integer
        Dim IdParent As Integer
        Dim dt As Velox300.tbl_GrpDataTable = GDataTableGrp
        Dim Rws As System.Collections.Generic.List(Of Velox300.tbl_GrpRow) = (From Grp In dt _
                                                            Where Grp.IdGrpParent = 0 OrElse Not dt.Any(Function(P) P.IdGrp = Grp.IdGrpParent) _
                                                            Order By Grp.oOrdre _
                                                            Select Grp).ToList
        Tvw.BeginUpdate()
        Tvw.Nodes.Clear()
        NewGrp = Tvw.Nodes.Add("G0", "Global", "Closed")
        For Each Grp As Velox300.tbl_GrpRow In Rws
            IdGrp = Grp.IdGrp
            IdParent = Grp.IdGrpParent
            ' Only orphans, whose parent row is absent from the table, fail this check; their
            ' stored parent is reset to 0 before they are placed under Global.
            If Not tvw_Subs.Tvw_KeyIsPresent(Tvw, "G" & IdParent) Then
                IdParent = 0
                tvw_Subs.Grp_Grp_ResetToGlobal(IdGrp, IdParent)
            End If
            ClsGrp = NewGrp.Nodes.Add("G" & Grp.IdGrp, Grp.tNomGrp, "Closed")
            InitChild(ClsGrp)
        Next Grp
        NewGrp.ExpandAll()
        ' Unless the TreeView has a custom sorter, Sort reorders siblings by their text, replacing
        ' the oOrdre order used when adding them.
        Tvw.Sort()
        Tvw.EndUpdate()
        d_FinAttente()
    End Sub

    Public Sub InitChild(ByRef NodeParent As System.Windows.Forms.TreeNode)

        Dim NewGrp As System.Windows.Forms.TreeNode = Nothing
        Dim IdCurChild As Integer
        IdCurChild = tvw_Subs.Cctrl_KeyValue(NodeParent.Name)
        Dim dt As Velox300.tbl_GrpDataTable = GDataTableGrp

        ' Children are the rows whose IdGrpParent equals the id decoded from this node's key, and
        ' recursion ends at groups with no children.
        Dim Rws As System.Collections.Generic.List(Of Velox300.tbl_GrpRow) = (From Grp In dt Where Grp.IdGrpParent = IdCurChild Order By Grp.oOrdre).ToList

        For Each tv As Velox300.tbl_GrpRow In Rws
            NewGrp = NodeParent.Nodes.Add("G" & tv.IdGrp, tv.tNomGrp, "Closed")
            InitChild(NewGrp)
        Next

    End Sub

End Module
