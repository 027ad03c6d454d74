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
    ''' One page: the Title over the 9x9 board in half-inch cells, red lines round the boxes. With
    ''' Answers every cell shows its Answer (the solution), with SoFar its placed number (Guess);
    ''' with Notes each empty cell shows its notes in small digits. The page is drawn in points,
    ''' the unit that text takes on every platform.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdoc.PrintPage
        Dim gr As Graphics = e.Graphics
        gr.PageUnit = GraphicsUnit.Point
        ' Margins come in hundredths of an inch; a point is a 72nd.
        Dim left As Single = e.MarginBounds.Left * 0.72F
        Dim top As Single = e.MarginBounds.Top * 0.72F + 36
        Dim num As Integer, row As Integer, col As Integer, n As Integer
        Dim noteText As String
        gr.DrawString("SuDokuDotNet" & Title, lbSmall.Font, Brushes.Black, left, top - 36)
        For row = 0 To 8
            For col = 0 To 8
                Dim x As Single = left + col * 36, y As Single = top + row * 36
                gr.DrawRectangle(Pens.Black, x, y, 36, 36)
                num = 0
                If ModSodGrid.Answers Then
                    num = MyRows(row).cells(col).Answer
                ElseIf ModSodGrid.SoFar Then
                    num = MyRows(row).cells(col).Guess
                End If
                If num > 0 Then
                    gr.DrawString(Trim(Str(num)), lbLarge.Font, Brushes.Black, x + 8, y + 2)
                ElseIf ModSodGrid.Notes And MyRows(row).cells(col).Guess = 0 Then
                    noteText = ""
                    For n = 1 To 9
                        If MyRows(row).cells(col).Notes(n) Then
                            noteText &= Trim(Str(n))
                        End If
                    Next
                    gr.DrawString(noteText, lbSmall.Font, Brushes.Black, New RectangleF(x + 1, y + 1, 34, 34))
                End If
            Next
        Next
        For n = 0 To 3
            gr.DrawLine(New Pen(Color.Red, 2), left + n * 108, top, left + n * 108, top + 324)
            gr.DrawLine(New Pen(Color.Red, 2), left, top + n * 108, left + 324, top + n * 108)
        Next
    End Sub

End Class
