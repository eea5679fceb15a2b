' A plain stand-in for the user32 window functions the code declares, acting through Windows
' Forms: top-most (SetWindowPos), parent (SetParent) and window/class longs (styles).
Imports System.Windows.Forms

Friend Module User32

    Private ReadOnly Longs As New Dictionary(Of String, Int32)

    ''' <summary>
    ''' The borderless top-level window that carries a control whose parent was set to the
    ''' desktop: it takes the control's screen location, size and visibility.
    ''' </summary>
    Private Class DesktopHost
        Inherits Form

        Private ReadOnly Child As Control
        Private Busy As Boolean

        Public Sub New(ByVal c As Control)
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            Child = c
            Dim wasVisible As Boolean = c.Visible
            Dim oldParent As Control = c.Parent
            If oldParent IsNot Nothing Then
                ' The window goes with the control's former parent.
                AddHandler oldParent.Disposed, Sub() Dispose()
                Bounds = New Rectangle(oldParent.PointToScreen(c.Location), c.Size)
                oldParent.Controls.Remove(c)
            End If
            c.Location = Point.Empty
            Controls.Add(c)
            AddHandler c.LocationChanged, AddressOf Child_LocationChanged
            AddHandler c.SizeChanged, Sub() ClientSize = Child.Size
            AddHandler c.VisibleChanged, AddressOf Child_VisibleChanged
            If wasVisible Then ShowHost(True)
        End Sub

        ''' <summary>The control's location is a screen location: it moves this window.</summary>
        Private Sub Child_LocationChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Child.Location = Point.Empty Then Return
            Location = Child.Location
            Child.Location = Point.Empty
        End Sub

        ''' <summary>This window is shown exactly while the control is: a change seen while it is
        ''' hidden is a show, one seen while it is shown is a hide.</summary>
        Private Sub Child_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not Busy Then ShowHost(Not Visible)
        End Sub

        Private Sub ShowHost(ByVal value As Boolean)
            Busy = True
            Visible = value
            Busy = False
        End Sub

        Friend Sub Release(ByVal newParent As Control)
            RemoveHandler Child.VisibleChanged, AddressOf Child_VisibleChanged
            RemoveHandler Child.LocationChanged, AddressOf Child_LocationChanged
            If Not (Child.Disposing OrElse Child.IsDisposed OrElse newParent.IsDisposed) Then
                Controls.Remove(Child)
                newParent.Controls.Add(Child)
            End If
            If IsHandleCreated AndAlso Not (Disposing OrElse IsDisposed) Then BeginInvoke(New MethodInvoker(AddressOf Dispose))
        End Sub
    End Class

    ''' <summary>Only the Z-order is used: HWND_TOPMOST (-1) and HWND_NOTOPMOST (-2) set the
    ''' window's TopMost.</summary>
    Public Function SetWindowPos(ByVal hWnd As Int32, ByVal hWndInsertAfter As Int32, ByVal X As Int32, ByVal Y As Int32, ByVal cx As Int32, ByVal cY As Int32, ByVal wFlags As Int32) As Int32
        Dim c As Control = Control.FromHandle(New IntPtr(hWnd))
        If c Is Nothing Then Return 0
        Dim f As Form = TryCast(c.TopLevelControl, Form)
        If f IsNot Nothing AndAlso (hWndInsertAfter = -1 OrElse hWndInsertAfter = -2) Then f.TopMost = (hWndInsertAfter = -1)
        Return 1
    End Function

    ''' <summary>A zero parent puts the control in a top-level window of its own, at its screen
    ''' place; another parent takes it back. Returns the previous parent.</summary>
    Public Function SetParent(ByVal hWndChild As Int32, ByVal hWndNewParent As Int32) As Int32
        Dim c As Control = Control.FromHandle(New IntPtr(hWndChild))
        If c Is Nothing Then Return 0
        Dim oldParent As Control = c.Parent
        Dim result As Int32 = If(oldParent Is Nothing, 0, oldParent.Handle.ToInt32)
        If hWndNewParent = 0 Then
            If TypeOf oldParent IsNot DesktopHost Then
                Dim host As New DesktopHost(c)
            End If
        Else
            Dim p As Control = Control.FromHandle(New IntPtr(hWndNewParent))
            If p Is Nothing Then Return 0
            Dim host As DesktopHost = TryCast(oldParent, DesktopHost)
            If host IsNot Nothing Then
                host.Release(p)
            ElseIf oldParent IsNot p Then
                c.Parent = p
            End If
        End If
        Return result
    End Function

    Public Function GetWindowLong(ByVal hwnd As Int32, ByVal nIndex As Int32) As Int32
        Dim value As Int32
        Longs.TryGetValue("W" & hwnd & ":" & nIndex, value)
        Return value
    End Function

    ''' <summary>Keeps the value for GetWindowLong; on a form, the tool-window style
    ''' (WS_EX_TOOLWINDOW in GWL_EXSTYLE) keeps it out of the task bar.</summary>
    Public Function SetWindowLong(ByVal hwnd As Int32, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32
        Dim old As Int32 = GetWindowLong(hwnd, nIndex)
        Longs("W" & hwnd & ":" & nIndex) = dwNewLong
        Dim f As Form = TryCast(Control.FromHandle(New IntPtr(hwnd)), Form)
        If f IsNot Nothing AndAlso nIndex = -20 Then f.ShowInTaskbar = (dwNewLong And &H80) = 0
        Return old
    End Function

    Public Function GetClassLong(ByVal lngHandler As Int32, ByVal lngIndex As Int32) As Int32
        Dim value As Int32
        Longs.TryGetValue("C" & lngHandler & ":" & lngIndex, value)
        Return value
    End Function

    ''' <summary>Keeps the class style for GetClassLong; Windows Forms here draws no shadow.</summary>
    Public Function SetClassLong(ByVal lngHandler As Int32, ByVal lngIndex As Int32, ByVal lngNewClassinteger As Int32) As Int32
        Dim old As Int32 = GetClassLong(lngHandler, lngIndex)
        Longs("C" & lngHandler & ":" & lngIndex) = lngNewClassinteger
        Return old
    End Function

End Module
