' Stand-in for dgen.exe, the outside puzzle generator that SuDokuGrid's CreateGrid runs and that
' can't be had. "dgen.exe N M" writes N puzzles to standard output in the layout CreateGrid reads
' from work.txt: two lines of text, then for each puzzle a header "grid" + its number in 4
' characters + " (" + its rating + ")", the puzzle in 11 lines, two lines, and the solution in 11
' lines. Each puzzle comes from a random complete grid by taking out givens while the solution
' stays unique, down to at most M givens where it can; the rating is the number of givens.
Module dgen

    Private ReadOnly Rand As New Random()

    Sub Main(args As String())
        Dim puzzles As Integer = CInt(args(0))
        Dim maxGivens As Integer = CInt(args(1))
        Console.WriteLine("dgen stand-in")
        Console.WriteLine(puzzles & " puzzles, at most " & maxGivens & " givens")
        For number = 1 To puzzles
            Dim solution(80) As Integer
            Dim puzzle = MakePuzzle(maxGivens, solution)
            Dim givens = puzzle.Count(Function(value) value > 0)
            Console.WriteLine("grid" & number.ToString().PadLeft(4) & " (" & givens.ToString("00") & ")")
            WriteGrid(puzzle)
            Console.WriteLine()
            Console.WriteLine("solution")
            WriteGrid(solution)
        Next
    End Sub

    ''' <summary>
    ''' Fills a random complete grid into solution and takes givens out of a copy in random order,
    ''' keeping each removal that leaves one solution, until at most maxGivens are left. A grid
    ''' that sticks above maxGivens is dropped for a new one, up to 50 times; the puzzle with the
    ''' fewest givens is kept.
    ''' </summary>
    Private Function MakePuzzle(maxGivens As Integer, solution As Integer()) As Integer()
        Dim best As Integer() = Nothing
        Dim bestGivens = 82
        For attempt = 1 To 50
            Dim grid(80) As Integer
            Solve(grid, 1)
            Dim puzzle = CType(grid.Clone(), Integer())
            Dim givens = 81
            For Each cell In Shuffled(81)
                If givens <= maxGivens Then Exit For
                puzzle(cell) = 0
                If Solve(CType(puzzle.Clone(), Integer()), 2) = 1 Then
                    givens -= 1
                Else
                    puzzle(cell) = grid(cell)
                End If
            Next
            If givens < bestGivens Then
                best = puzzle
                bestGivens = givens
                grid.CopyTo(solution, 0)
            End If
            If givens <= maxGivens Then Exit For
        Next
        Return best
    End Function

    ''' <summary>
    ''' Counts the solutions of grid (0 is an empty cell) up to limit, filling first the empty cell
    ''' with the fewest candidates and trying its digits in random order. When the limit is
    ''' reached, grid is left holding the last solution found.
    ''' </summary>
    Private Function Solve(grid As Integer(), limit As Integer) As Integer
        Dim rows(8), cols(8), boxes(8) As Integer
        For cell = 0 To 80
            If grid(cell) > 0 Then
                rows(cell \ 9) = rows(cell \ 9) Or (1 << grid(cell))
                cols(cell Mod 9) = cols(cell Mod 9) Or (1 << grid(cell))
                boxes(Box(cell)) = boxes(Box(cell)) Or (1 << grid(cell))
            End If
        Next
        Dim bestCell = -1
        Dim bestMask = 0
        Dim bestCount = 10
        For cell = 0 To 80
            If grid(cell) = 0 Then
                Dim mask = Not (rows(cell \ 9) Or cols(cell Mod 9) Or boxes(Box(cell))) And &H3FE
                Dim count = 0
                For digit = 1 To 9
                    If (mask And (1 << digit)) <> 0 Then count += 1
                Next
                If count = 0 Then Return 0
                If count < bestCount Then
                    bestCell = cell
                    bestMask = mask
                    bestCount = count
                End If
            End If
        Next
        If bestCell < 0 Then Return 1
        Dim found = 0
        For Each index In Shuffled(9)
            If (bestMask And (1 << (index + 1))) <> 0 Then
                grid(bestCell) = index + 1
                found += Solve(grid, limit - found)
                If found >= limit Then Return found
            End If
        Next
        grid(bestCell) = 0
        Return found
    End Function

    Private Function Box(cell As Integer) As Integer
        Return (cell \ 27) * 3 + (cell Mod 9) \ 3
    End Function

    ''' <summary>
    ''' The numbers 0 to count - 1 in random order.
    ''' </summary>
    Private Function Shuffled(count As Integer) As Integer()
        Dim order = Enumerable.Range(0, count).ToArray()
        For n = count - 1 To 1 Step -1
            Dim other = Rand.Next(n + 1)
            Dim kept = order(n)
            order(n) = order(other)
            order(other) = kept
        Next
        Return order
    End Function

    ''' <summary>
    ''' Writes a grid as 11 lines: rows of digits with "." for an empty cell and "|" between boxes,
    ''' and "---+---+---" between each three rows.
    ''' </summary>
    Private Sub WriteGrid(grid As Integer())
        For row = 0 To 8
            If row = 3 Or row = 6 Then Console.WriteLine("---+---+---")
            Dim line = ""
            For col = 0 To 8
                If col = 3 Or col = 6 Then line &= "|"
                line &= If(grid(row * 9 + col) = 0, ".", CStr(grid(row * 9 + col)))
            Next
            Console.WriteLine(line)
        Next
    End Sub

End Module
