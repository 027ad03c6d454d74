Imports System.Drawing.Printing

Partial Class SuDokuGrid

    ''' <summary>
    ''' Asks for the print options with frmPrint, then prints the board on the default printer.
    ''' O.K. sets the options; closing the form another way keeps the previous ones.
    ''' </summary>
    Public Sub PrintGrid()
        Using options As New frmPrint
            options.ShowDialog()
        End Using
        pdoc.Print()
    End Sub

    ''' <summary>
    ''' One page: the Title over the 9x9 board in 50-point cells, red lines round the boxes. With
    ''' Answers every cell shows its Answer (the solution), with SoFar its placed number (Guess);
    ''' with Notes each empty cell shows its notes in small digits.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdoc.PrintPage
        Dim gr As Graphics = e.Graphics
        Dim left As Integer = e.MarginBounds.Left
        Dim top As Integer = e.MarginBounds.Top + 50
        Dim num As Integer, row As Integer, col As Integer, n As Integer
        Dim noteText As String
        gr.DrawString("SuDokuDotNet" & Title, lbSmall.Font, Brushes.Black, left, e.MarginBounds.Top)
        For row = 0 To 8
            For col = 0 To 8
                Dim rect As New Rectangle(left + col * 50, top + row * 50, 50, 50)
                gr.DrawRectangle(Pens.Black, rect)
                num = 0
                If ModSodGrid.Answers Then
                    num = MyRows(row).cells(col).Answer
                ElseIf ModSodGrid.SoFar Then
                    num = MyRows(row).cells(col).Guess
                End If
                If num > 0 Then
                    gr.DrawString(Trim(Str(num)), lbLarge.Font, Brushes.Black, rect.X + 12, rect.Y + 8)
                ElseIf ModSodGrid.Notes And MyRows(row).cells(col).Guess = 0 Then
                    noteText = ""
                    For n = 1 To 9
                        If MyRows(row).cells(col).Notes(n) Then
                            noteText &= Trim(Str(n))
                        End If
                    Next
                    gr.DrawString(noteText, lbSmall.Font, Brushes.Black, New RectangleF(rect.X + 2, rect.Y + 2, 46, 46))
                End If
            Next
        Next
        For n = 0 To 3
            gr.DrawLine(New Pen(Color.Red, 3), left + n * 150, top, left + n * 150, top + 450)
            gr.DrawLine(New Pen(Color.Red, 3), left, top + n * 150, left + 450, top + n * 150)
        Next
    End Sub

End Class
