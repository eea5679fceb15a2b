''' <summary>
''' Saves and restores form geometry in the INI section "&lt;assembly name&gt;: Window info", keyed
''' by form Name, where -1 marks a maximized or unset value. d_FrmModalLoad places a form and
''' d_FrmModalUnLoad saves it, so they are called in that pair. Placement is relative to the MDI
''' form, found by IsMdiContainer or by the name given to SetFalseMdiForm, then clamped to the
''' screen working area. The counter MiNbCallsWait nests the wait-cursor calls, so d_DebutAttente
''' and d_FinAttente must be paired. Splitter distances and key strings use small helpers.
''' </summary>
Module d_mod_TrtForms

    Public Sub d_FrmModalLoad(ByVal frmIn As Form)
        d_TraduitEcran(frmIn, Nothing)
        d_FrmSetPosition(frmIn)
    End Sub

    ''' <summary>
    ''' The form is disabled first. A normal window saves Left and Top, plus size when sizable, and
    ''' a maximized one saves -1 for all four keys. A minimized one writes nothing, so earlier
    ''' values stay.
    ''' </summary>
    Public Sub d_FrmModalUnLoad(ByVal frmIn As Form)
        Dim sINISection As String
        sINISection = My.Application.Info.AssemblyName & ": Window info"

        With frmIn
            .Enabled = False
            Select Case frmIn.WindowState
                Case FormWindowState.Normal

                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Left", .Left)
                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Top", .Top)
                    If .FormBorderStyle = FormBorderStyle.Sizable Or .FormBorderStyle = FormBorderStyle.SizableToolWindow Then
                        d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Width", .Width)
                        d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Height", .Height)
                    End If
                Case FormWindowState.Maximized
                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Left", -1)
                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Top", -1)
                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Width", -1)
                    d_cls_IniFiles.WriteIniEVRALIX(255, sINISection, frmIn.Name & ".Height", -1)
            End Select
        End With
    End Sub

    Public Sub d_FrmSetPosition(ByVal frmIn As Form)


        Dim X_Form As Integer
        Dim Y_Form As Integer
        Dim W_Form As Integer
        Dim H_Form As Integer
        Dim bW_Form As Boolean
        Dim X_Mdi As Integer
        Dim Y_Mdi As Integer
        Dim W_Mdi As Integer
        Dim H_Mdi As Integer
        Dim bMdi_Maximized As Boolean
        Dim MdiIndex As Integer
        Dim W_Screen As Integer = My.Computer.Screen.WorkingArea.Width
        Dim H_Screen As Integer = My.Computer.Screen.WorkingArea.Height
        Dim NbPixelsEcart As Integer = 40
        Dim iniSection As String
        iniSection = My.Application.Info.AssemblyName & ": Window info"
        With frmIn
            X_Form = .Left
            Y_Form = .Top
            W_Form = .Width
            H_Form = .Height
        End With
        ' Missing keys give -1, which means centre on the MDI form or keep the current spot; the
        ' Left and Top just copied are replaced.
        X_Form = d_cls_IniFiles.ReadIniEVRALIX(255, iniSection, frmIn.Name & ".Left", -1)
        Y_Form = d_cls_IniFiles.ReadIniEVRALIX(255, iniSection, frmIn.Name & ".Top", -1)

        If frmIn.FormBorderStyle = FormBorderStyle.Sizable Or frmIn.FormBorderStyle = FormBorderStyle.SizableToolWindow Then
            ' A stored width of -1 comes from a maximized unload; the height is then not read.
            W_Form = d_cls_IniFiles.ReadIniEVRALIX(255, iniSection, frmIn.Name & ".Width", Str$(W_Form))
            If W_Form = -1 Then
                bW_Form = True
            Else
                H_Form = d_cls_IniFiles.ReadIniEVRALIX(255, iniSection, frmIn.Name & ".Height", Str$(H_Form))
            End If
        End If


        ' Determine location of MDI form.
        MdiIndex = zpriv_FindMdiIndex()
        ' A maximized MDI leaves X_Mdi and Y_Mdi at 0 but gives its size, while a minimized or
        ' absent one falls back to the screen area.
        If MdiIndex >= 0 Then
            If Not My.Application.OpenForms(MdiIndex).WindowState = FormWindowState.Minimized Then
                If My.Application.OpenForms(MdiIndex).WindowState = FormWindowState.Maximized Then
                    bMdi_Maximized = True
                Else
                    X_Mdi = My.Application.OpenForms(MdiIndex).Left
                    Y_Mdi = My.Application.OpenForms(MdiIndex).Top
                End If
                W_Mdi = My.Application.OpenForms(MdiIndex).Width
                H_Mdi = My.Application.OpenForms(MdiIndex).Height
            Else
                ' Reposition form to upper left corner of form.
                X_Mdi = 0
                Y_Mdi = 0
                W_Mdi = W_Screen
                H_Mdi = H_Screen
            End If
        Else
            ' Reposition form to upper left corner of form.
            X_Mdi = 0
            Y_Mdi = 0
            W_Mdi = W_Screen
            H_Mdi = H_Screen
        End If

        ' A form closed maximized is maximized again when there is no MDI or the MDI is maximized,
        ' else it fills the MDI bounds; no clamping follows.
        If bW_Form Then
            If bMdi_Maximized Or MdiIndex = -1 Then
                frmIn.WindowState = FormWindowState.Maximized
            Else
                frmIn.SetBounds(X_Mdi, Y_Mdi, W_Mdi, H_Mdi)
            End If
            Exit Sub
        End If
        If Not (MdiIndex = -1) Then
            If X_Form = -1 Then
                ' With the MDI at x 0 and width 1000, a form 400 wide gets X 300; the division is
                ' floating and rounded back to Integer.
                X_Form = X_Mdi + (W_Mdi - W_Form) / 2
            End If
            If Y_Form = -1 Then
                Y_Form = Y_Mdi + (H_Mdi - H_Form) / 2
            End If

            ' A form on or past an MDI edge is moved 40 pixels in from the left, or 80 down from
            ' the top.
            If X_Form <= X_Mdi Then
                X_Form = X_Mdi + NbPixelsEcart
            End If
            If X_Form + W_Form >= X_Mdi + W_Mdi Then
                X_Form = X_Mdi + NbPixelsEcart
            End If
            If Y_Form <= Y_Mdi Then
                Y_Form = Y_Mdi + 2 * NbPixelsEcart
            End If
            If Y_Form + H_Form >= Y_Mdi + H_Mdi Then
                Y_Form = Y_Mdi + 2 * NbPixelsEcart
            End If
        Else
            If X_Form = -1 Then
                X_Form = frmIn.Left
                W_Form = frmIn.Width
            End If
            If Y_Form = -1 Then
                Y_Form = frmIn.Top
                H_Form = frmIn.Height
            End If
        End If
        ' A form that reaches the screen edge moves 40 pixels in from it. If too wide, it sits at
        ' 40 with the width cut by 80: with a 1920 screen and a 1900 form, X would be -20, so it
        ' becomes 40 and the width 1840. Height works the same way.
        If X_Form + W_Form >= W_Screen Then
            X_Form = W_Screen - W_Form - NbPixelsEcart
            If X_Form < NbPixelsEcart Then
                X_Form = NbPixelsEcart
                W_Form = (W_Screen - (2 * NbPixelsEcart))
            End If
        End If
        If Y_Form + H_Form >= H_Screen Then
            Y_Form = H_Screen - H_Form - NbPixelsEcart
            If Y_Form < NbPixelsEcart Then
                Y_Form = NbPixelsEcart
                H_Form = (H_Screen - (2 * NbPixelsEcart))
            End If
        End If

        frmIn.SetBounds(X_Form, Y_Form, W_Form, H_Form)
    End Sub

    Private Function zpriv_FindMdiIndex() As Short
        Dim i As Integer
        zpriv_FindMdiIndex = -1
        i = 0
        Do While i < My.Application.OpenForms.Count And zpriv_FindMdiIndex = -1
            If My.Application.OpenForms(i).IsMdiContainer Or (My.Application.OpenForms(i).Name = GtFalseMdiFormName And Not GtFalseMdiFormName Is Nothing) Then
                zpriv_FindMdiIndex = i
            Else
                i += 1
            End If
        Loop
    End Function
    Private MiNbCallsWait As Short
    ''' <summary>
    ''' UseWaitCursor is set only for the hourglass; AppStarting and Default both clear it on each
    ''' open form.
    ''' </summary>
    Private Sub zpriv_SetCursor(ByVal CursorType As System.Windows.Forms.Cursor)
        Dim i As Short

        For i = 0 To My.Application.OpenForms.Count - 1
            My.Application.OpenForms(i).Cursor = CursorType
            If CursorType = Cursors.WaitCursor Then
                My.Application.OpenForms(i).UseWaitCursor = True
            Else
                My.Application.OpenForms(i).UseWaitCursor = False
            End If
        Next
    End Sub

    Public Sub d_FinalAttente()
        MiNbCallsWait = 0
        zpriv_SetCursor(Cursors.Default)
    End Sub

    ''' <summary>
    ''' After two d_DebutAttente calls, one d_FinAttente leaves the count at 1 and the hourglass
    ''' showing; a count below zero is reset to 0.
    ''' </summary>
    Public Sub d_FinAttente()

        MiNbCallsWait -= 1
        If MiNbCallsWait > 0 Then Exit Sub
        MiNbCallsWait = 0

        zpriv_SetCursor(Cursors.Default)
    End Sub
    Public Sub d_DebutLongAttente()
        ' Presetting 10000 before the increment means 10001 d_FinAttente calls, or one
        ' d_FinalAttente, restore the cursor.
        MiNbCallsWait = 10000
        d_DebutAttente(False)
    End Sub
    Public GtFalseMdiFormName As String
    Public Sub SetFalseMdiForm(ByVal MdiName As String)
        GtFalseMdiFormName = MdiName
    End Sub

    Public Function d_FrmMinSize(ByVal frm As Form, ByVal MinWidth As Integer, ByVal MinHeight As Integer) As Boolean
        Dim bError As Boolean = False
        System.Diagnostics.Debugger.Break()
        Return bError
    End Function
    Public Sub d_FrmResize(ByVal frm As Form)
        Dim InstrRet As Integer
        Dim iX As Integer = zpriv_FindMdiIndex()
        If iX < 0 Then Exit Sub
        With frm
            Dim sFormName As String = My.Application.OpenForms(iX).Text & " - " & GtVersion & " - ["
            If frm.WindowState = FormWindowState.Normal Then
                ' The match ignores case. For "App - 1.0 - [Clients]" the prefix has 13
                ' characters, and Mid returns the next 7, "Clients", dropping the "]".
                InstrRet = InStr(.Text, sFormName, CompareMethod.Text)
                If InstrRet > 0 Then
                    InstrRet = sFormName.Length
                    .Text = Mid(.Text, InstrRet + 1, .Text.Length - InstrRet - 1)
                End If
            ElseIf frm.WindowState = FormWindowState.Maximized Then
                If My.Application.OpenForms(iX).Handle = .Handle Then
                    'on ajoute pas le nom à la forme Mdi
                Else
                    .Text = sFormName & .Text & "]"
                End If
            End If
        End With
    End Sub

    Public Sub d_DebutAttente(Optional ByVal bArrow As Boolean = False)
        ' Counts every call, even when the cursor is unchanged. The hourglass is skipped if it
        ' already shows; AppStarting is skipped if either cursor shows.
        MiNbCallsWait += 1
        If bArrow = False Then
            'Pas la peine de redemander le sablier
            If Cursor.Current <> Cursors.WaitCursor Then
                zpriv_SetCursor(Cursors.WaitCursor)
            End If
        Else
            Select Case Cursor.Current
                Case Cursors.WaitCursor, Cursors.AppStarting
                Case Else
                    zpriv_SetCursor(Cursors.AppStarting)
            End Select
        End If
    End Sub

    Public Function d_chkRead(ByRef chkControl As CheckBox) As Boolean
        If chkControl.CheckState = CheckState.Checked Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function d_chkSet(ByVal Valeur As Integer) As Integer
        If Valeur = 0 Then Return 0 Else Return 1
    End Function

    Public Function d_ReadSplitDistance(ByVal FrmName As String, ByVal Name As String, ByVal DefaultValue As Integer) As Integer
        Dim sSection As String = "Split.SplitterDistance"
        Dim sEntry As String = FrmName & "." & Name
        ' A missing entry reads as -1, so a negative value gives DefaultValue while 0 is kept.
        Dim iWidth As Integer = d_cls_IniFiles.ReadIniEVRALIX(255, sSection, sEntry, -1)
        If iWidth < 0 Then iWidth = DefaultValue
        Return iWidth

    End Function
    Public Sub d_WriteSplitDistance(ByVal FrmName As String, ByVal Name As String, ByVal Valeur As Integer)
        Dim sSection As String = "Split.SplitterDistance"
        Dim sEntry As String = FrmName & "." & Name
        d_cls_IniFiles.WriteIniEVRALIX(255, sSection, sEntry, Valeur)
    End Sub
    Public Function ctrlKey_Value(ByVal Key As String) As Integer
        Dim Valeur As Integer = 0
        ' Val reads the leading number after the first character, so "G12" gives 12, "Gx" gives 0
        ' and an empty key gives 0.
        If Key = "" Then Else Valeur = Val(Key.Substring(1))

        Return Valeur
    End Function
    Public Function ctrlKey_Type(ByVal Key As String) As String
        Dim Valeur As String = ""
        If Key = "" Then Else Valeur = Key.Substring(0, 1)

        Return Valeur
    End Function

    Public Sub d_ChangerIcone(ByVal frmIn As Form)
        If My.Computer.FileSystem.FileExists(GtAppPath & "\Icone.Ico") Then

            ' The bytes are read into memory first, so the bitmap does not hold the file open.
            Using memstr As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(GtAppPath & "\Icone.ico"))
                Using bmpImage As Bitmap = Bitmap.FromStream(memstr)
                    Dim iconHandle As IntPtr = bmpImage.GetHicon()
                    frmIn.Icon = Icon.FromHandle(iconHandle)
                End Using
            End Using


        End If
    End Sub

    ''' <summary>
    ''' Walks nested controls and only prints each SplitContainer's name to debug output, prefixed
    ''' by the nearest enclosing UserControl; the exact type name must match.
    ''' </summary>
    Private Sub Split_StockPositions(ByVal CtrlParent As Control, ByVal UserControlName As String)
        Dim ctrlX As Control
        Dim CtrlType As String
        Dim CtrlName As String
        For Each ctrlX In CtrlParent.Controls
            CtrlType = TypeName(ctrlX).ToLower

            Select Case CtrlType
                Case "splitcontainer"
                    CtrlName = ""
                    If UserControlName = "" Then
                        CtrlName = ctrlX.Name
                    Else
                        CtrlName = UserControlName & "." & ctrlX.Name
                    End If
                    Debug.Print(CtrlName)
                Case Else
                    'Il n'y a pas d'autre Cas
            End Select
            If ctrlX.HasChildren Then
                If TypeOf ctrlX Is UserControl Then
                    Split_StockPositions(ctrlX, ctrlX.Name)
                Else
                    Split_StockPositions(ctrlX, UserControlName)
                End If
            End If

        Next
    End Sub

End Module
