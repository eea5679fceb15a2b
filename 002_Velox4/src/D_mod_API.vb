''' <summary>
''' Wraps user32 and kernel32 calls for form handling: it sets a window's Z-order or owner, grays or
''' removes the Close command of the system menu, and detects WOW64 and Terminal Server sessions.
''' Window handles are passed as Int32 throughout. The Z-order, owner and menu routines keep the API
''' return value in a local and never read it, so a failed call goes unnoticed by the caller. The
''' constants supply the message, colour-index, SetWindowPos, window-long and class-style values
''' that go with these declarations.
''' </summary>
Module d_mod_API

  Private Const SC_CLOSE As Int32 = &HF060
  Declare Function GetSysColor Lib "user32" (ByVal nIndex As Int32) As Int32
  Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Int32) As Int32
  Declare Function BringWindowToTop Lib "user32" (ByVal hwnd As Int32) As Int32
  Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As Int32, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
  Declare Sub ReleaseCapture Lib "User32" ()
  ' SetWindowPos, SetParent, Get/SetWindowLong, Get/SetClassLong and GetVersionEx are the managed
  ' ones of stubs/Win32 (User32, Kernel32).
  Private Declare Function IsWow64Process Lib "kernel32" (ByVal hProcess As Int32, ByRef Wow64Process As Int32) As Int32
  Private Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
  Private Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As Int32, ByVal wIDEnableItem As Int32, ByVal wEnable As Int32) As Int32
  Private Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32

  Const MF_GRAYED As Int32 = &H1
  Const MF_REMOVE As Int32 = &H1000
  Const MF_BYPOSITION As Int32 = &H400
  Const MF_BYCOMMAND As Int32 = &H0

  ''' <summary>
  ''' Sent with HTCAPTION as wParam, WM_NCLBUTTONDOWN tells a window that its title bar was pressed,
  ''' which makes Windows start a move of that window.
  ''' </summary>
  Public Const WM_NCLBUTTONDOWN As Integer = &HA1
  Public Const HTCAPTION As Integer = 2

  ''' <summary>
  ''' Indices accepted by GetSysColor, which returns the colour as 0x00BBGGRR; 10 and 11 have no
  ''' constant here.
  ''' </summary>
  Public Const COLOR_SCROLLBAR As Int32 = 0
  Public Const COLOR_DESKTOP As Int32 = 1
  Public Const COLOR_ACTIVECAPTION As Int32 = 2
  Public Const COLOR_INACTIVECAPTION As Int32 = 3
  Public Const COLOR_MENU As Int32 = 4
  Public Const COLOR_WINDOW As Int32 = 5
  Public Const COLOR_WINDOWFRAME As Int32 = 6
  Public Const COLOR_MENUTEXT As Int32 = 7
  Public Const COLOR_WINDOWTEXT As Int32 = 8
  Public Const COLOR_CAPTIONTEXT As Int32 = 9
  Public Const COLOR_APPWORKSPACE As Int32 = 12
  Public Const COLOR_HIGHLIGHT As Int32 = 13
  Public Const COLOR_HIGHLIGHTTEXT As Int32 = 14
  Public Const COLOR_3DFACE As Int32 = 15
  Public Const COLOR_3DSHADOW As Int32 = 16
  Public Const COLOR_GRAYTEXT As Int32 = 17
  Public Const COLOR_BTNTEXT As Int32 = 18
  Public Const COLOR_INACTIVECAPTIONTEXT As Int32 = 19
  Public Const COLOR_3DHILIGHT As Int32 = 20
  Public Const COLOR_3DDKSHADOW As Int32 = 21
  Public Const COLOR_3DLIGHT As Int32 = 22
  Public Const COLOR_INFOTEXT As Int32 = 23
  Public Const COLOR_INFOBK As Int32 = 24

  ''' <summary>
  ''' Flag bits for SetWindowPos, combined with Or; with NOMOVE and NOSIZE set, the x, y, cx and cy
  ''' arguments are ignored and only the Z-order can change.
  ''' </summary>
  Public Const SWP_NOSIZE As Int32 = &H1
  Public Const SWP_NOMOVE As Int32 = &H2
  Public Const SWP_NOREDRAW As Int32 = &H8
  Public Const SWP_NOREPOSITION As Int32 = &H200
  Public Const SWP_NOCOPYBITS As Int32 = &H100
  Public Const SWP_NOZORDER As Int32 = &H4
  Public Const SWP_SHOWWINDOW As Int32 = &H40

  ''' <summary>
  ''' Special hWndInsertAfter values for SetWindowPos rather than real handles; −1 moves a window
  ''' into the topmost band and −2 moves it out.
  ''' </summary>
  Public Const HWND_NOTOPMOST = -2
  Public Const HWND_TOPMOST = -1
  Public Const HWND_BOTTOM = &H1
  Public Const HWND_TOP = &H0

  ''' <summary>
  ''' Offsets for Get/SetWindowLong; on a top-level window GWL_HWNDPARENT sets its owner, not its
  ''' parent.
  ''' </summary>
  Public Const GWL_STYLE As Int32 = (-16)
  Public Const GWL_EXSTYLE As Int32 = (-20)
  Public Const GWL_HWNDPARENT As Int32 = (-8)

  Public Const WS_EX_TOOLWINDOW As Int64 = &H80&

  ''' <summary>
  ''' GCL_STYLE addresses the window class style, which every window of that class shares;
  ''' CS_DROPSHADOW is the bit that gives those windows a drop shadow.
  ''' </summary>
  Public Const GCL_STYLE As Int32 = (-26)
  Public Const CS_DROPSHADOW As Int32 = &H20000

  ''' <summary>
  ''' Laid out field for field like the Win32 OSVERSIONINFOEX structure so that GetVersionEx can
  ''' fill it. The order and sizes must not change, and the MarshalAs attribute inlines the
  ''' 128-character string.
  ''' </summary>
  Public Structure OSVersionInfo
    Public OSVersionInfoSize As Int32
    Public majorVersion As Int32
    Public minorVersion As Int32
    Public buildNumber As Int32
    Public platformId As Int32
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> _
    Public versionString As String
    Public ServicePackMajor As Int16
    Public ServicePackMinor As Int16
    Public SuiteMask As Int16
    Public ProductType As [Byte]
    Public Reserved As [Byte]
  End Structure

  ''' <summary>
  ''' Bits of SuiteMask; only VER_SUITE_TERMINAL is tested in this module.
  ''' </summary>
  Private Const VER_SUITE_SMALLBUSINESS As Int32 = &H1
  Private Const VER_SUITE_ENTERPRISE As Int32 = &H2
  Private Const VER_SUITE_TERMINAL As Int32 = &H10
  Private Const VER_SUITE_DATACENTER As Int32 = &H80
  Private Const VER_SUITE_SINGLEUSERTS As Int32 = &H100
  Private Const VER_SUITE_PERSONAL As Int32 = &H200
  Private Const VER_SUITE_BLADE As Int32 = &H400

  '***********************************************************************
  '**              Positionnement des fenêtres (Z-order)
  '***********************************************************************
  Public Sub API_SetWindowTopMost(ByVal hwnd As Int32)

    ' Only the Z-order changes: the window enters the topmost band and stays above non-topmost
    ' windows even when it is inactive.
    Dim wFlags As Int32 = SWP_NOMOVE Or SWP_NOSIZE Or SWP_NOCOPYBITS Or SWP_NOREPOSITION
    Dim hWndInsertAfter As Int32 = HWND_TOPMOST
    Dim lReturn As Int32 = SetWindowPos(hwnd, hWndInsertAfter, 0, 0, 0, 0, wFlags)

  End Sub

  Public Sub API_SetWindowNoTopMost(ByVal hwnd As Int32)

    ' Same call as API_SetWindowTopMost but moving the window out of the topmost band, and with
    ' SWP_NOREDRAW so this call repaints nothing.
    Dim wFlags As Int32 = SWP_NOMOVE Or SWP_NOSIZE Or SWP_NOREDRAW Or SWP_NOCOPYBITS Or SWP_NOREPOSITION
    Dim hWndInsertAfter As Int32 = HWND_NOTOPMOST
    Dim lReturn As Int32 = SetWindowPos(hwnd, hWndInsertAfter, 0, 0, 0, 0, wFlags)

  End Sub

  Public Sub API_SetWindowOnTopOf(ByVal hWndWindowUp As Int32, ByVal hWndWindowDown As Int32)

    ' Makes hWndWindowDown the owner of hWndWindowUp, so Windows keeps the owned window above its
    ' owner and hides or minimises it along with the owner.
    Dim lReturn As Int32 = SetWindowLong(hWndWindowUp, GWL_HWNDPARENT, hWndWindowDown)

  End Sub

  '***********************************************************************
  '**              Procédure(s) relative(s) aux MENUS de Windows
  '***********************************************************************
  ' CloseMenuItem disable 
  Public Sub Api_CloseMenuItem_Disable(ByVal FormHandle As Int32)

    Dim hMenu As Int32
    Dim lReturn As Int32

    ' With bRevert 0, GetSystemMenu returns the window's own copy of the system menu, so the
    ' change affects only this window.
    hMenu = GetSystemMenu(FormHandle, 0)
    ' MF_GRAYED with the implicit MF_BYCOMMAND (0) finds the SC_CLOSE command wherever it sits;
    ' the item stays visible but cannot be chosen.
    lReturn = EnableMenuItem(hMenu, SC_CLOSE, MF_GRAYED)            ' grisé

  End Sub

  ' CloseMenuItem Remove from the systemMenu
  Public Sub Api_CloseMenuItem_Remove(ByVal FormHandle As Int32)

    Dim hMenu As Int32
    Dim lReturn As Int32

    hMenu = GetSystemMenu(FormHandle, 0)
    ' Removing by command takes the Close item out of this window's menu whatever its position.
    lReturn = RemoveMenu(hMenu, SC_CLOSE, MF_BYCOMMAND)

  End Sub
  '***********************************************************************
  '**                 Teste si le process est en 32 bits ou 64
  '***********************************************************************
  Public Function API_IsWindows64Bit() As Boolean

    Dim Is64Bit As Int32

    ' IsWow64Process sets the flag only for a 32-bit process running on 64-bit Windows; if the
    ' call fails, Is64Bit keeps its initial 0 and the function returns False.
    Call IsWow64Process(System.Diagnostics.Process.GetCurrentProcess().Handle, Is64Bit)

    If Is64Bit Then
      Return True
    Else
      Return False
    End If

  End Function
  '***********************************************************************
  '**                       Travail en mode Terminal Server
  '***********************************************************************
  Public Function API_IsTerminalServer() As Boolean

    Dim OSInfo As New OSVersionInfo

    ' GetVersionEx reads OSVersionInfoSize to tell which structure it was given, so the field must
    ' hold the marshalled size, 128-character string included, before the call.
    OSInfo.OSVersionInfoSize = System.Runtime.InteropServices.Marshal.SizeOf(OSInfo)

    If GetVersionEx(OSInfo) Then
      ' Only the Terminal Services bit of the suite mask decides the result; a failed GetVersionEx
      ' also gives False.
      If (OSInfo.SuiteMask And VER_SUITE_TERMINAL) <> 0 Then
        Return True
      Else
        Return False
      End If
    Else
      Return False
    End If

  End Function

End Module
