#Region "SuDoku Module"

Module modSudoku
    ''' <summary>
    ''' Empty body, so this always returns 0 whatever message is passed.
    ''' </summary>
    Public Function WndProc(ByVal hwnd As Long, ByVal Msg As Long, _
                        ByVal wParam As Long, ByVal lParam As Long) As Long
    End Function

    ''' <summary>
    ''' The number the next click on the board places or notes, 1 to 9.
    ''' </summary>
    Public Number As Integer = 1

    ''' <summary>
    ''' Travel is the wheel's delta, 120 a notch: each notch steps Number up (away from the user)
    ''' or down through 1 to 9, wrapping. Where the mouse is, x and y, makes no difference.
    ''' </summary>
    Public Sub MouseWheel(ByVal Travel As _
        Integer, ByVal x As Long, ByVal y As Long)
        Number = ((Number - 1 + Travel \ 120) Mod 9 + 9) Mod 9 + 1
    End Sub

    Public Sub DoScore(ByVal i As Integer)
    End Sub
End Module

#End Region
