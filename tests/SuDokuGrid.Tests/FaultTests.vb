''' <summary>
''' Where the control's jobs once went wrong: the hint passes, erase, undo and redo, the file
''' dialogs and the messages, each run as a player meets it.
''' </summary>
Public Class FaultTests
    Private Const Puzzle As String = FormTests.Puzzle
    Private Const Solution As String = FormTests.Solution

    Private Function Loaded(ByVal placed As String, Optional ByVal answers As String = Nothing) As SuDokuGrid.SuDokuGrid
        Dim grid = NewGrid()
        LoadBoard(grid, placed, answers)
        Return grid
    End Function

    ' Hints

    <Fact>
    Public Sub BoxHintUsesTheRightStackRulesForBoxes5And2()
        ' The rule places 1, 3 and 9 in box 2 and 2 in box 5; the box pass goes on from there.
        Dim grid = Loaded(".378.....148..25.7...7...82....86.3..69.7.8.1..21.39..4..5.81.9..136.4288.6..1.53")
        grid.DoGrids(False)
        Assert.Equal("237859614148632597695714382714986235369275841582143976473528169951367428826491753", Board(grid))
    End Sub

    <Fact>
    Public Sub BoxHintPlacesALoneCandidateInAnyBox()
        ' (4,0) in box 3 allows only 4, and no number is left to a single cell of a row, column
        ' or box.
        Dim grid = Loaded(".........67.1.53..1..3...6.8.97..42..2685..9.7.392........37..4.87..9.3.....8..7.")
        grid.DoGrids(False)
        Assert.Equal("4"c, Board(grid)(36))
    End Sub

    <Fact>
    Public Sub RowHintWithSinglesFollowsThemToTheEnd()
        Dim grid = Loaded(Puzzle)
        grid.DoRows(True)
        Assert.Equal(Solution, Board(grid))
    End Sub

    ' Erase, undo and redo

    <Fact>
    Public Sub EraseGivesItsNumberBackOnlyWhereItFitsAndRecounts()
        Dim grid = Loaded(Puzzle, Solution)
        grid.Erasing = True
        ClickCell(grid, 0, 0)
        ' The erased 5 fits (0,6) again, but not (0,3): box 1 holds a 5 at (1,5).
        Assert.Equal("5", NotesOf(grid, 0, 6))
        Assert.Equal("", NotesOf(grid, 0, 3))
        Assert.Equal(29, grid.sqComplete)
    End Sub

    <Fact>
    Public Sub UndoOfAnEraseRestoresTheNumberAloneAndUndoGoesFurtherBack()
        Dim grid = Loaded(Puzzle, Solution)
        grid.Curnum = 2
        ClickCell(grid, 0, 8)
        Dim nine = CellPixels(grid, 2, 1)
        grid.Erasing = True
        ClickCell(grid, 2, 1)
        grid.DoUndo()
        ' The 9 is back at (2,1), drawn without the notes the erase gave it, and no other cell of
        ' box 0 may note it.
        Assert.Equal(nine, CellPixels(grid, 2, 1))
        Assert.Equal("", NotesOf(grid, 0, 2))
        grid.DoUndo()
        Assert.Equal(Puzzle.Replace("."c, " "c), Board(grid))
    End Sub

    <Fact>
    Public Sub RedoRepeatsTheStepOnceAndRedoesAnErase()
        Dim grid = Loaded(Puzzle, Solution)
        grid.Curnum = 2
        ClickCell(grid, 0, 8)
        grid.DoUndo()
        grid.DoRedo()
        grid.DoUndo()
        WithDialogs(Sub() grid.DoUndo())
        Assert.Equal({"The undo stack is empty"}, Messages)
        grid.Erasing = True
        ClickCell(grid, 2, 1)
        grid.DoUndo()
        grid.DoRedo()
        Assert.Equal(" "c, Board(grid)(19))
    End Sub

    <Fact>
    Public Sub RestartLeavesNothingToUndo()
        Dim grid = Loaded(Puzzle, Solution)
        grid.Curnum = 2
        ClickCell(grid, 0, 8)
        ' work.txt in the generator's layout: row lines need only their cells, separators anything.
        Dim restart As String = New String("."c, 9) & Solution.Substring(9)
        Dim layout = Function(s As String) Enumerable.Range(0, 11).Select(Function(n) If(n Mod 4 = 3, "-", s.Substring((n - n \ 4) * 9, 9)))
        Dim lines = {"", "", "grid   1 (30)"}.Concat(layout(restart)).Concat({"", ""}).Concat(layout(Solution))
        File.WriteAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "work.txt"), lines)
        grid.ClearGrid()
        grid.DrawGrid()
        grid.ReStartGrid()
        WithDialogs(Sub() grid.DoUndo())
        Assert.Equal({"The undo stack is empty"}, Messages)
        Assert.Equal(restart.Replace("."c, " "c), Board(grid))
    End Sub

    <Fact>
    Public Sub RestartTitlesThePuzzleAsNewDid()
        Dim grid = NewGrid()
        grid.Severity = SuDokuGrid.SuDokuGrid.Difficulty.Easy
        grid.CreateGrid()
        Dim title As String = grid.Title
        grid.ReStartGrid()
        Assert.Equal(title, grid.Title)
    End Sub

    ' What the board shows

    <Fact>
    Public Sub NoteTakenOffLeavesTheCellBlank()
        Dim grid = NewGrid()
        Dim blank = CellPixels(grid, 0, 0)
        grid.Curnum = 8
        ClickCell(grid, 0, 0, MouseButtons.Right)
        Assert.NotEqual(blank, CellPixels(grid, 0, 0))
        ClickCell(grid, 0, 0, MouseButtons.Right)
        Assert.Equal(blank, CellPixels(grid, 0, 0))
    End Sub

    <Fact>
    Public Sub EraseOnAFinishedBoardEndsTheCompletionDisplay()
        Dim grid = Loaded(Puzzle, Solution)
        Dim given = CellPixels(grid, 0, 0)
        grid.Curnum = 4
        ClickCell(grid, 0, 2, MouseButtons.Right)
        Dim noted = CellPixels(grid, 0, 2)
        grid.Solve()
        Wait(300)
        grid.Erasing = True
        ClickCell(grid, 0, 2)
        Wait(300)
        ' The erased cell notes the 4 it alone allows, and the givens are black again.
        Assert.Equal(noted, CellPixels(grid, 0, 2))
        Assert.Equal(given, CellPixels(grid, 0, 0))
    End Sub

    ''' <summary>
    ''' Lets the timers tick for ms milliseconds.
    ''' </summary>
    Private Sub Wait(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
        Loop
    End Sub

    ' File dialogs

    <Fact>
    Public Sub CancelInTheFileDialogsSavesAndLoadsNothing()
        Dim saved As String = Path.GetFullPath("cancel.sud")
        Dim cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel
        Dim grid = Loaded(Puzzle, Solution)
        File.Delete(saved)
        WithDialogs(Sub() grid.SaveGrid(), onDialog:=ChooseFile(saved))
        WithDialogs(Sub() grid.LoadGrid(), onDialog:=ChooseFile(saved))
        Assert.Equal(Puzzle.Replace("."c, " "c), Board(grid))
        ' A cancelled load leaves the empty board it starts with.
        WithDialogs(Sub() grid.LoadGrid(), onDialog:=cancel)
        Assert.Equal("", Board(grid).Trim())
        File.Delete(saved)
        WithDialogs(Sub() grid.SaveGrid(), onDialog:=cancel)
        Assert.False(File.Exists(saved))
    End Sub

    ' Messages

    <Fact>
    Public Sub HintOnAnEmptyBoardSaysNoGridIsLoaded()
        Dim grid = NewGrid()
        WithDialogs(Sub() grid.DoGrids(False))
        Assert.Equal({"No grid has been loaded yet - Sorry"}, Messages)
    End Sub

    <Fact>
    Public Sub NoAtTheSolvePromptLeavesTheBoardAsItStands()
        ' (0,8) can hold nothing: 1 to 8 are in its row and 9 in its column, so Solve never ends.
        Dim dead As String = "12345678." & "........9" & New String("."c, 63)
        Dim grid = Loaded(dead)
        WithDialogs(Sub() grid.Solve(), DialogResult.No)
        Assert.Equal({"Ther have been  100 Iterations - Do you wish to continue?"}, Messages)
        Assert.Equal(dead.Replace("."c, " "c), Board(grid))
    End Sub
End Class
