''' <summary>
''' The control's own jobs: the hint passes' naked pairs and the placing rules.
''' </summary>
Public Class GridTests
    ' Cells (0,0) and (2,2) of box 0 allow only 1 and 2: a naked pair.
    Private Const PairBoard As String = "...345..." & "........." & "......67." & "6.9......" & "7.3......" & "8.4......" & "9.5......" & "..8......" & "........."

    <Fact>
    Public Sub DoRowsStrikesANakedPairFromTheRestOfItsBox()
        Dim grid = NewGrid()
        LoadBoard(grid, PairBoard)
        grid.SetAllNotes()
        Assert.Equal("126789", NotesOf(grid, 0, 1))
        grid.DoRows(False)
        Assert.Equal("12", NotesOf(grid, 0, 0))
        Assert.Equal("12", NotesOf(grid, 2, 2))
        ' Without 1 and 2, (0,2) and (1,2) allow only 6 and 7: a second pair, struck in turn.
        Assert.Equal("67", NotesOf(grid, 0, 2))
        Assert.Equal("89", NotesOf(grid, 0, 1))
        Assert.Equal("345", NotesOf(grid, 2, 0))
    End Sub

    <Fact>
    Public Sub PutInGridRefusesANumberInTheRowColumnOrBox()
        Dim grid = NewGrid()
        LoadBoard(grid, PairBoard)
        ' 3 is in row 0, 6 in column 0, 5 in box 6 at (6,2); 1 fits at (0,0).
        For Each attempt In {(0, 0, 3), (1, 0, 6), (8, 1, 5)}
            grid.CurY = attempt.Item1 : grid.CurX = attempt.Item2 : grid.Curnum = attempt.Item3
            grid.GetGrid()
            Assert.False(grid.PutInGrid())
        Next
        grid.CurY = 0 : grid.CurX = 0 : grid.Curnum = 1
        grid.GetGrid()
        Assert.True(grid.PutInGrid())
        Assert.Equal("1..345...", Board(grid).Substring(0, 9).Replace(" "c, "."c))
        Assert.Equal(15, grid.sqComplete)
    End Sub
End Class
