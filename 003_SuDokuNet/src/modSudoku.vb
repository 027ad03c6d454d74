#Region "SuDoku Module"

Module modSudoku
    ''' <summary>
    ''' Empty body, so this always returns 0 whatever message is passed.
    ''' </summary>
    Public Function WndProc(ByVal hwnd As Long, ByVal Msg As Long, _
                        ByVal wParam As Long, ByVal lParam As Long) As Long
    End Function

    Public Sub MouseWheel(ByVal Travel As _
        Integer, ByVal x As Long, ByVal y As Long)
    End Sub

    Public Sub DoScore(ByVal i As Integer)
    End Sub
End Module

#End Region
