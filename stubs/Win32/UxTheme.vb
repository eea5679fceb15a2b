' A plain stand-in for uxtheme's SetWindowTheme: the "Explorer" theme of a tree view is its
' look without lines and with hot tracking.
Imports System.Windows.Forms

Friend Module UxTheme

    Public Function SetWindowTheme(ByVal hWnd As System.IntPtr, ByVal appName As String, ByVal partList As String) As Integer
        Dim tvw As TreeView = TryCast(Control.FromHandle(hWnd), TreeView)
        If tvw IsNot Nothing AndAlso appName = "Explorer" Then
            tvw.ShowLines = False
            tvw.HotTracking = True
        End If
        Return 0
    End Function

End Module
