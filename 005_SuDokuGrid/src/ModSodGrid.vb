' Collects Win32 declarations and program-wide values in one module. These cover replacing a
' window procedure, reading environment variables, copying raw memory and swapping the system
' cursor, alongside the print-option flags and the registry key name.
Imports System.Runtime.InteropServices

Module ModSodGrid

    ''' <summary>
    ''' The hex literal is an Integer, so this constant holds -1 widened to Long.
    ''' </summary>
    Public Const INFINITE As Long = &HFFFFFFFF    ' Infinite timeout
    Public lpPrevWndProc As Long                                'Previous procedure
    Private Const WHEEL_DELTA = 120
    Private Count As Integer
    Public Const OCR_NORMAL = 32512
    Declare Function GetEnvironmentVariable Lib "kernel32" Alias "GetEnvironmentVariableA" (ByVal lpName As String, ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''' <summary>
    ''' Given GWL_WNDPROC (-4), SetWindowLong installs a new window procedure and returns the old
    ''' one, and CallWindowProc forwards messages to that old procedure.
    ''' </summary>
    Declare Function CallWindowProc Lib "user32" Alias "CallWindowProcA" _
        (ByVal lpPrevWndFunc As Integer, ByVal hWnd As IntPtr, ByVal Msg As Integer, _
        ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Public Const GWL_WNDPROC = (-4)

    Public Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal Destination As IntPtr, ByVal Source As IntPtr, ByVal Length As IntPtr)

    ''' <summary>
    ''' Only frmPrint's OK button sets these, so they keep their earlier values if the form closes
    ''' another way.
    ''' </summary>
    Public Answers, SoFar, Notes As Boolean     ' Print options
    Declare Function GetEnvironmentStrings Lib "kernel32" Alias "GetEnvironmentStringsA" () As IntPtr
    Public Const Sud As String = "SuDokuDotNet"    ' Registry key

    Declare Function LoadCursorFromFile Lib "user32" Alias "LoadCursorFromFileA" (ByVal lpFileName As String) As Int32
    Declare Function GetCursor Lib "user32" () As Int32
    Declare Function CopyIcon Lib "user32" (ByVal hcur As Int32) As Int32
    ''' <summary>
    ''' SetSystemCursor replaces the system cursor named by id, such as OCR_NORMAL for the arrow,
    ''' with a handle from LoadCursorFromFile or CopyIcon.
    ''' </summary>
    Declare Function SetSystemCursor Lib "user32" (ByVal hcur As Int32, ByVal id As Int32) As Int32

End Module
