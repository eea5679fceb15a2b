' Helpers for WinForms TreeView controls that treat each node's Name as its key: they look nodes
' up by key at any depth, add nodes while refusing keys already present, delete the selected node
' after moving the selection, and prune or measure the tree. Each pruning routine pairs a public
' loop over the root nodes with a private recursive helper. The helper gets the loop index ByRef
' and advances it only when the node at that index survives, so no sibling is skipped after a
' removal. The last two routines split letter-plus-number keys and reset a group row in the data
' tables.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Runtime.InteropServices

Imports System.Windows.Forms

Module tvw_Subs
    ''' <summary>
    ''' The tree version below reuses this call, so list and tree get the same Explorer look.
    ''' </summary>
    Public Sub lvw_SetWindowTheme(ByVal lvwHandle As System.IntPtr)
        Call SetWindowTheme(lvwHandle, "Explorer", Nothing)
    End Sub
    Public Sub Tvw_SetWindowTheme(ByVal tvwHandle As System.IntPtr)
        Call lvw_SetWindowTheme(tvwHandle)

    End Sub
    ''' <summary>
    ''' Nodes.Find matches on Name and, with True, searches every level. When keys repeat, the first
    ''' match is returned; on a miss, nodOUT keeps what the caller passed and the result is False.
    ''' </summary>
    Function Tvw_FindNode(ByVal tvw As System.Windows.Forms.TreeView, ByVal KeyToFind As String, ByRef nodOUT As System.Windows.Forms.TreeNode) As Boolean
        Dim nodesX() As TreeNode
        nodesX = tvw.Nodes.Find(KeyToFind, True)
        Dim bFound As Boolean
        If nodesX.Length > 0 Then
            bFound = True
            nodOUT = nodesX(0)
        End If
        Return bFound
    End Function
    Function Tvw_KeyIsPresent(ByVal tvw As System.Windows.Forms.TreeView, ByVal KeyToFind As String) As Boolean
        Dim nodesX() As TreeNode
        Dim bFound As Boolean
        nodesX = tvw.Nodes.Find(KeyToFind, True)
        If nodesX.Length > 0 Then bFound = True
        Return bFound
    End Function
    Function tvw_HitTest(ByVal tvw As System.Windows.Forms.TreeView, ByVal Location As System.Drawing.Point, ByRef HitTestInfo As System.Windows.Forms.TreeViewHitTestInfo) As Boolean

        ' HitTestInfo is assigned even when no node is hit, so its Location stays readable; the
        ' result only says whether a node lies under the point.
        HitTestInfo = tvw.HitTest(Location)

        Dim bFound As Boolean
        If HitTestInfo.Node IsNot Nothing Then bFound = True
        Return bFound
    End Function
    Public Sub tvw_KeyDownEdit(ByVal tvw As System.Windows.Forms.TreeView, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            If tvw.SelectedNode Is Nothing Then
            ElseIf tvw.SelectedNode.IsEditing = True Then
            Else
                tvw.SelectedNode.BeginEdit()
            End If
        End If
    End Sub
    ''' <summary>
    ''' KeyGroupStartsWith picks which keys count as groups, and "*" makes every node one. The index
    ''' is moved only by the helper, so a removed root lets the next root slide into the same slot.
    ''' </summary>
    Sub tvw_RemoveEmptyParents(ByVal tvw As System.Windows.Forms.TreeView, Optional ByVal KeyGroupStartsWith As String = "G")
        Dim nodX As System.Windows.Forms.TreeNode
        Dim nodIN_i As Short
        Do While nodIN_i < tvw.Nodes.Count
            nodX = tvw.Nodes.Item(nodIN_i)
            zpriv_RemoveEmptyParents(tvw, nodX, nodIN_i, KeyGroupStartsWith)
        Loop
    End Sub
    Sub tvw_SelectAllChildren(ByVal nodIN As System.Windows.Forms.TreeNode, ByVal Checked As Boolean)
        Dim nodX As System.Windows.Forms.TreeNode
        For Each nodX In nodIN.Nodes
            nodX.Checked = Checked
            If nodX.Nodes.Count > 0 Then
                tvw_SelectAllChildren(nodX, Checked)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The maximum starts at 0 and roots are level 0, so an empty or flat tree returns 0 and a tree
    ''' with grandchildren returns 2.
    ''' </summary>
    Function tvw_FindMaxLevel(ByVal tvw As System.Windows.Forms.TreeView) As Byte
        Dim nodX As System.Windows.Forms.TreeNode
        Dim MaxLevel As Byte
        For Each nodX In tvw.Nodes
            zpriv_FindMaxLevel(nodX, MaxLevel)
        Next

        Return MaxLevel
    End Function
    Sub tvw_CalcMaxSize( _
            ByVal tvw As System.Windows.Forms.TreeView, _
            ByRef MaxSize As System.Drawing.Size)

        Dim nodX As System.Windows.Forms.TreeNode
        For Each nodX In tvw.Nodes
            zpriv_CalcMaxWidth(nodX, MaxSize.Width, tvw.ShowRootLines, tvw.Indent, tvw.CheckBoxes, tvw.Font)
        Next
        ' Every node at every depth is counted, expanded or not: ten nodes with ItemHeight 16 give
        ' 162, or 164 with a fixed border. Width only grows, so the caller's width acts as a
        ' floor.
        MaxSize.Height = tvw.GetNodeCount(True) * tvw.ItemHeight + 2
        Select Case tvw.BorderStyle
            Case BorderStyle.FixedSingle, BorderStyle.Fixed3D
                'largeur bordure additionnelle
                MaxSize.Height += 2
        End Select

    End Sub
    ''' <summary>
    ''' For a level-2 node the loop steps to its level-1 parent and stops there, because that node's
    ''' parent is level 0; the last step returns that root. A root node comes back unchanged.
    ''' </summary>
    Function tvw_FindRoot(ByVal nodIN As System.Windows.Forms.TreeNode) As System.Windows.Forms.TreeNode
        Dim nodX As TreeNode = nodIN
        If nodX.Level > 0 Then
            Do While nodX.Parent.Level > 0
                nodX = nodX.Parent
            Loop
            nodX = nodX.Parent
        Else
            'nodIN is already root Node
        End If
        Return nodX
    End Function
    Function tvw_FindRootKey(ByVal nodIN As System.Windows.Forms.TreeNode) As String
        Dim nodX As System.Windows.Forms.TreeNode
        nodX = tvw_FindRoot(nodIN)
        Return nodX.Name
    End Function
    Public Sub tvw_RemoveChildren(ByVal tvw As TreeView, ByVal NodeKey As String)
        Dim nodX As TreeNode = Nothing
        If Tvw_FindNode(tvw, NodeKey, nodX) Then
            nodX.Nodes.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Collapse(False) also collapses every descendant, not just nodIN.
    ''' </summary>
    Public Sub tvw_ExpandChildren(ByVal nodIN As System.Windows.Forms.TreeNode, ByVal Expand As Boolean)
        If Expand Then
            nodIN.ExpandAll()
        Else
            nodIN.Collapse(False)
        End If
    End Sub
    Public Sub tvw_Delete(ByVal tvw As System.Windows.Forms.TreeView)
        With tvw
            If .SelectedNode Is Nothing Then
            Else
                Dim nodX As System.Windows.Forms.TreeNode
                nodX = .SelectedNode
                ' The new selection is the next sibling, else the previous one, else the parent; a
                ' lone root leaves the selection as it is.
                If nodX.NextNode IsNot Nothing Then
                    'lors de la suppression .CHANGED ne se déclenche pas - faire le update avant la suppresion
                    .SelectedNode = nodX.NextNode
                Else
                    If nodX.PrevNode IsNot Nothing Then
                        .SelectedNode = nodX.PrevNode
                    Else
                        If nodX.Parent IsNot Nothing Then
                            .SelectedNode = nodX.Parent
                        End If
                    End If
                End If
                .Nodes.Remove(nodX)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Only a click right of a label changes the selection, and only when it hits a node other than
    ''' the selected one.
    ''' </summary>
    Sub tvw_MouseDownPlus(ByVal tvw As TreeView, ByVal Location As Point)
        Dim tviX As TreeViewHitTestInfo = Nothing
        If tvw_HitTest(tvw, Location, tviX) Then
            If tviX.Location = TreeViewHitTestLocations.RightOfLabel Then
                'Sélection uniquement à droite du libellé
                If tvw.SelectedNode Is Nothing Then
                    tvw.SelectedNode = tviX.Node
                Else
                    If tvw.SelectedNode.Equals(tviX.Node) = False Then
                        tvw.SelectedNode = tviX.Node
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Bounds are relative to the tree's client area; adding the tree's Location gives parent
    ''' coordinates: (10, 20) in a tree at (100, 50) becomes (110, 70).
    ''' </summary>
    Function tvw_GetItemRect(ByVal nodX As TreeNode) As Rectangle
        Dim rctTemp As Rectangle = nodX.Bounds
        rctTemp.Offset(nodX.TreeView.Location)
        Return rctTemp
    End Function

    ''' <summary>
    ''' Returns False and leaves the tree unchanged when Key exists at any depth or KeyParent names
    ''' no node. An empty KeyParent adds a root, which bFirstNode puts at index 0. IconName is both
    ''' the image and the selected-image key.
    ''' </summary>
    Function tvw_AddItem(ByVal tvw As TreeView, ByVal Key As String, ByVal KeyParent As String, ByVal Texte As String, ByVal IconName As String, ByVal bFirstNode As Boolean) As Boolean

        Dim nodX As TreeNode = Nothing
        Dim bSuccess As Boolean = False
        If Tvw_KeyIsPresent(tvw, Key) = False Then
            If KeyParent <> "" Then
                If Tvw_FindNode(tvw, KeyParent, nodX) = True Then
                    nodX.Nodes.Add(Key, Texte, IconName, IconName)
                    bSuccess = True
                Else
                End If
            Else
                If bFirstNode = False Then
                    tvw.Nodes.Add(Key, Texte, IconName, IconName)
                Else
                    tvw.Nodes.Insert(0, Key, Texte, IconName, IconName)
                End If
                bSuccess = True
            End If
        Else
        End If

        Return bSuccess
    End Function


    Private Sub zpriv_FindMaxLevel(ByVal nodIN As System.Windows.Forms.TreeNode, ByRef MaxLevel As Byte)

        Dim nodX As TreeNode
        Dim iLevel As Byte
        For Each nodX In nodIN.Nodes
            iLevel = nodX.Level
            If iLevel > MaxLevel Then
                MaxLevel = iLevel
            End If
            If nodX.Nodes.Count > 0 Then
                zpriv_FindMaxLevel(nodX, MaxLevel)
            End If
        Next
    End Sub

    ''' <summary>
    ''' An empty group is removed and nodIN_i stays put; a group with children is pruned first. A
    ''' non-group node only advances the index, and its subtree is never visited.
    ''' </summary>
    Private Sub zpriv_RemoveEmptyParents(ByVal tvw As TreeView, ByVal nodIN As System.Windows.Forms.TreeNode, ByRef nodIN_i As Short, ByVal KeyGroupStartsWith As String)
        Dim nodX As System.Windows.Forms.TreeNode
        If nodIN.Name.StartsWith(KeyGroupStartsWith) Or KeyGroupStartsWith = "*" Then
            If nodIN.Nodes.Count = 0 Then
                tvw.Nodes.Remove(nodIN)
            Else
                Dim i As Short
                ' i advances for non-group children, or through the ByRef recursion for surviving
                ' groups. The loop relies on each removal shrinking nodIN.Nodes, so the next child
                ' takes position i.
                Do While i < nodIN.Nodes.Count
                    nodX = nodIN.Nodes.Item(i)
                    If nodX.Name.StartsWith(KeyGroupStartsWith) Or KeyGroupStartsWith = "*" Then
                        If nodX.Nodes.Count = 0 Then
                            tvw.Nodes.Remove(nodX)
                        Else
                            zpriv_RemoveEmptyParents(tvw, nodX, i, KeyGroupStartsWith)
                        End If
                    Else
                        i += 1
                    End If
                Loop
                ' Re-checked after pruning: G1 holding only a childless G2 loses G2 in the loop
                ' and is then removed itself.
                If nodIN.Nodes.Count = 0 Then
                    tvw.Nodes.Remove(nodIN)
                Else
                    nodIN_i += 1
                End If
            End If
        Else

            nodIN_i += 1
        End If
    End Sub


    ''' <summary>
    ''' Row width is 5 plus one indent per level, one more with root lines, 16 for a check box, plus
    ''' the text in the node's font or else the tree's. Level 1, indent 19, root lines: 5 + 3 × 19 =
    ''' 62, 78 with boxes, 118 with 40-pixel text.
    ''' </summary>
    Private Sub zpriv_CalcMaxWidth( _
            ByVal nodIN As System.Windows.Forms.TreeNode, _
            ByRef MaxWidth As Integer, _
            ByVal ShowRootLines As Boolean, _
            ByVal Indentation As Byte, _
            ByVal CheckBoxes As Boolean, _
            ByVal tvwFont As System.Drawing.Font)

        Dim nodX As System.Windows.Forms.TreeNode
        Dim iWidth As Integer
        If ShowRootLines Then
            iWidth = 5 + (nodIN.Level + 2) * Indentation
        Else
            iWidth = 5 + (nodIN.Level + 1) * Indentation
        End If

        If CheckBoxes Then
            iWidth += 16
        End If

        'Get maxwidth from current node
        If nodIN.NodeFont Is Nothing Then
            iWidth += TextFunctions.Text_Width(nodIN.Text, tvwFont)
        Else
            iWidth += TextFunctions.Text_Width(nodIN.Text, nodIN.NodeFont)
        End If

        If iWidth > MaxWidth Then MaxWidth = iWidth

        For Each nodX In nodIN.Nodes

            If ShowRootLines Then
                iWidth = 5 + (nodX.Level + 2) * Indentation
            Else
                iWidth = 5 + (nodX.Level + 1) * Indentation
            End If

            If CheckBoxes Then
                iWidth += 16
            End If

            If nodX.NodeFont Is Nothing Then
                iWidth += TextFunctions.Text_Width(nodX.Text, tvwFont)
            Else
                iWidth += TextFunctions.Text_Width(nodX.Text, nodX.NodeFont)
            End If

            If iWidth > MaxWidth Then MaxWidth = iWidth
            If nodX.Nodes.Count > 0 Then
                zpriv_CalcMaxWidth(nodX, MaxWidth, ShowRootLines, Indentation, CheckBoxes, tvwFont)
            End If
        Next
    End Sub
    Sub tvw_RemoveNodesWithEmptyTags(ByVal tvw As System.Windows.Forms.TreeView)
        Dim nodX As System.Windows.Forms.TreeNode
        Dim nodIN_i As Short
        Do While nodIN_i < tvw.Nodes.Count
            nodX = tvw.Nodes.Item(nodIN_i)
            zpriv_RemoveNodesWithEmptyTags(tvw, nodX, nodIN_i)
        Loop
    End Sub
    ''' <summary>
    ''' A node whose Tag equals the empty string goes with its whole subtree. Each kept child is
    ''' recursed into, which advances i, while a removed one leaves i for the next sibling. A node
    ''' is never removed just for becoming childless.
    ''' </summary>
    Private Sub zpriv_RemoveNodesWithEmptyTags(ByVal tvw As TreeView, ByVal nodIN As System.Windows.Forms.TreeNode, ByRef nodIN_i As Short)
        Dim nodX As System.Windows.Forms.TreeNode

        If nodIN.Tag = "" Then
            tvw.Nodes.Remove(nodIN)
        Else
            Dim i As Short
            Do While i < nodIN.Nodes.Count
                nodX = nodIN.Nodes.Item(i)
                If nodX.Tag = "" Then
                    tvw.Nodes.Remove(nodX)
                Else
                    zpriv_RemoveNodesWithEmptyTags(tvw, nodX, i)
                End If
            Loop
            nodIN_i += 1
        End If
    End Sub

    ''' <summary>
    ''' Walks up node2's parents: for A &gt; B &gt; C, (A, C) checks B, then A, and returns True. A
    ''' node never contains itself, and a root node2 returns False.
    ''' </summary>
    Public Function tvw_Node1ContainsNode2(ByVal node1 As System.Windows.Forms.TreeNode, ByVal node2 As System.Windows.Forms.TreeNode) As Boolean
        If node2.Parent Is Nothing Then
            Return (False)
        Else
            If node2.Parent.Equals(node1) Then
                Return (True)
            Else
                Return (tvw_Node1ContainsNode2(node1, node2.Parent))
            End If
        End If
    End Function

    ''' <summary>
    ''' "G12" gives 12. The rest must be numeric, and an empty key makes Substring throw;
    ''' ctrlKey_Value is the lenient form.
    ''' </summary>
    Public Function Cctrl_KeyValue(ByVal Key As String) As Integer
        Return Key.Substring(1)

    End Function
    ''' <summary>
    ''' Writes only when dsiDATA.RecordExist accepts the found row, then sets order 0 and parent
    ''' IdGrpGlobal (0 by default) and saves at once.
    ''' </summary>
    Public Sub Grp_Grp_ResetToGlobal(ByVal IdGrp As Integer, Optional ByVal IdGrpGlobal As Integer = 0)
        Dim oRowG As Velox300.tbl_GrpRow
        oRowG = GDataTableGrp.FindByIdGrp(IdGrp)
        If dsiDATA.RecordExist(oRowG) Then
            oRowG.oOrdre = 0
            oRowG.IdGrpParent = IdGrpGlobal
            GTableAdapterGrp.Update(oRowG)
        End If

    End Sub
End Module
