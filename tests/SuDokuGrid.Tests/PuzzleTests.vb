Imports System.Text.RegularExpressions

''' <summary>
''' New puzzle and Restart from the main window's menu, through the generator in the program's
''' folder and the work.txt it writes.
''' </summary>
Public Class PuzzleTests
    Inherits MainFormTest

    ''' <summary>
    ''' True when each row, column and box of the 81 digits holds 1 to 9.
    ''' </summary>
    Private Shared Function IsSolution(ByVal s As String) As Boolean
        Dim units = Enumerable.Range(0, 9).SelectMany(Function(i) {
            Enumerable.Range(0, 9).Select(Function(j) s(i * 9 + j)),
            Enumerable.Range(0, 9).Select(Function(j) s(j * 9 + i)),
            Enumerable.Range(0, 9).Select(Function(j) s(((i \ 3) * 3 + j \ 3) * 9 + (i Mod 3) * 3 + j Mod 3))})
        Return units.All(Function(u) String.Concat(u.OrderBy(Function(c) c)) = "123456789")
    End Function

    <Fact>
    Public Sub NewPuzzleIsValidAndRatedByItsGivens()
        f.mnuModerate.PerformClick()
        Dim rating = Regex.Match(f.Grid.Title, "^ - Moderate - (\d\d)$")
        Assert.True(rating.Success, f.Grid.Title)
        Assert.Equal("SuDokuNet" & f.Grid.Title & " - Number 1", f.Text)
        Dim givens As String = Board(f.Grid)
        Dim answers As String = File.ReadAllLines("WorkTest.sud")(0)
        Assert.InRange(CInt(rating.Groups(1).Value), 26, 30)
        Assert.Equal(CInt(rating.Groups(1).Value), givens.Count(Function(c) c <> " "c))
        Assert.True(IsSolution(answers))
        Assert.All(Enumerable.Range(0, 81).Where(Function(i) givens(i) <> " "c), Sub(i) Assert.Equal(answers(i), givens(i)))
    End Sub

    <Fact>
    Public Sub RestartGivesBackTheSameGivens()
        f.mnuEasy.PerformClick()
        Dim givens As String = Board(f.Grid)
        f.mnuRows.PerformClick()
        Assert.NotEqual(givens, Board(f.Grid))
        f.mnuRestart.PerformClick()
        Assert.Equal(givens, Board(f.Grid))
    End Sub

    ''' <summary>
    ''' The generator's layout of one grid: three rows, a separator, and so on.
    ''' </summary>
    Private Shared Function Layout(ByVal s As String) As IEnumerable(Of String)
        Dim rows = Enumerable.Range(0, 9).Select(Function(r) s.Substring(r * 9, 3) & "|" & s.Substring(r * 9 + 3, 3) & "|" & s.Substring(r * 9 + 6, 3)).ToList()
        rows.Insert(6, "---+---+---")
        rows.Insert(3, "---+---+---")
        Return rows
    End Function

    ''' <summary>
    ''' The second grid is taken when it is in range, or when it is rated as the puzzle count (10 for
    ''' Moderate).
    ''' </summary>
    <Fact>
    Public Sub RestartScansPastAPuzzleOutOfRange()
        f.mnuModerate.PerformClick()
        For Each rating In {"30", "10"}
            Dim lines As New List(Of String) From {"generator", "2 puzzles", "grid   1 (32)"}
            lines.AddRange(Layout(FormTests.Solution.Substring(0, 70) & New String("."c, 11)))
            lines.AddRange({"", "solution"})
            lines.AddRange(Layout(FormTests.Solution))
            lines.Add("grid   2 (" & rating & ")")
            lines.AddRange(Layout(FormTests.Puzzle))
            lines.AddRange({"", "solution"})
            lines.AddRange(Layout(FormTests.Solution))
            File.WriteAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "work.txt"), lines)
            f.mnuRestart.PerformClick()
            Assert.Equal(FormTests.Puzzle.Replace("."c, " "c), Board(f.Grid))
            Assert.Equal(" - Moderate - " & rating, f.Grid.Title)
        Next
    End Sub
End Class
