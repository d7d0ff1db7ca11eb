''' <summary>
''' Holds the always-on-top flag that the option dialog, the exit save and the tests share, beside
''' the user32 and HTML Help functions the forms call through Declare.
''' </summary>
Module Win32
    ' 1が常に手前、2が手前に表示しない (レジストリの TopMost)
    Public fTopMost As Integer = 1

    Declare Function SetWindowPos Lib "user32" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Declare Function SetLayeredWindowAttributes Lib "user32" (ByVal hWnd As IntPtr, ByVal crKey As Integer, ByVal bAlpha As Byte, ByVal dwFlags As Integer) As Integer
    Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWndParent As IntPtr, ByVal hWndChildAfter As IntPtr, ByVal lpszClass As String, ByVal lpszWindow As String) As IntPtr
    Declare Function GetDesktopWindow Lib "user32" () As IntPtr
    Declare Function WindowFromPoint Lib "user32" (ByVal pt As POINT) As IntPtr
    Declare Function GetParent Lib "user32" (ByVal hWnd As IntPtr) As IntPtr
    ''' <summary>
    ''' The point is passed ByRef so the call can fill the structure in place.
    ''' </summary>
    Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As POINT) As Integer
    Declare Function GetCursor Lib "user32" () As Integer
    ''' <summary>
    ''' CopyCursor is bound to CopyIcon, the user32 export that copies cursors too.
    ''' </summary>
    Declare Function CopyCursor Lib "user32" Alias "CopyIcon" (ByVal hCursor As Integer) As Integer
    Declare Function SetSystemCursor Lib "user32" (ByVal hCursor As Integer, ByVal id As Integer) As Integer
    Declare Function SetCapture Lib "user32" (ByVal hWnd As Integer) As Integer
    Declare Function ReleaseCapture Lib "user32" () As Integer
    ''' <summary>
    ''' This is the ANSI export, so the help file path is passed as an ANSI string.
    ''' </summary>
    Declare Function HTMLHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As IntPtr, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As IntPtr
End Module
