Imports System.Diagnostics
Imports System.Reflection

''' <summary>
''' The program's main window, as it starts and as a player uses it: the wheel, clicks, the menu
''' and F1.
''' </summary>
Public Class FormTests
    Inherits MainFormTest

    Public Const Solution As String = "534678912672195348198342567859761423426853791713924856961537284287419635345286179"
    Public Const Puzzle As String = "53..7....6..195....98....6.8...6...34..8.3..17...2...6.6....28....419..5....8..79"

    Private Sub Wheel(ByVal notches As Integer)
        RaiseMouse(f, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, notches * 120))
    End Sub

    <Fact>
    Public Sub MainFormOpensWithTheBoardDrawn()
        Assert.True(f.Grid.GridDrawn)
        Assert.Equal(450, f.Grid.Width)
        Assert.Equal("SuDokuNet - Number 1", f.Text)
    End Sub

    <Fact>
    Public Sub WheelChoosesTheNumberThatClicksPlaceAndNote()
        SuDokuNet.modSudoku.Number = 1
        Wheel(-1)
        Assert.Equal("SuDokuNet - Number 9", f.Text)
        Wheel(3)
        Assert.Equal("SuDokuNet - Number 3", f.Text)
        ClickCell(f.Grid, 4, 4)
        ClickCell(f.Grid, 0, 0, MouseButtons.Right)
        Assert.Equal(New String(" "c, 40) & "3" & New String(" "c, 40), Board(f.Grid))
        Assert.Equal("3", NotesOf(f.Grid, 0, 0))
    End Sub

    <Fact>
    Public Sub EraseUndoAndRedoFromTheMenu()
        SuDokuNet.modSudoku.Number = 7
        ClickCell(f.Grid, 2, 5)
        f.mnuErase.PerformClick()
        ClickCell(f.Grid, 2, 5)
        Assert.Equal("", Board(f.Grid).Trim())
        f.mnuUndo.PerformClick()
        Assert.Equal("7", Board(f.Grid).Trim())
        f.mnuRedo.PerformClick()
        Assert.Equal("", Board(f.Grid).Trim())
    End Sub

    <Fact>
    Public Sub SaveThenOpenGivesTheSameBoard()
        Dim path As String = IO.Path.GetFullPath("saved.sud")
        File.Delete(path)
        LoadBoard(f.Grid, Puzzle, Solution)
        SuDokuNet.modSudoku.Number = 1
        ClickCell(f.Grid, 0, 2, MouseButtons.Right)
        WithDialogs(Sub() f.mnuSave.PerformClick(), onDialog:=ChooseFile(path))
        f.Grid.ClearGrid()
        WithDialogs(Sub() f.mnuOpen.PerformClick(), onDialog:=ChooseFile(path))
        Assert.Equal(Puzzle.Replace("."c, " "c), Board(f.Grid))
        Assert.Equal("1", NotesOf(f.Grid, 0, 2))
        Assert.Equal(Solution, File.ReadAllLines("WorkTest.sud")(0))
    End Sub

    <Fact>
    Public Sub HintsPlaceTheirNumbersAndSolveCompletesTheBoard()
        For Each hint In {f.mnuRows, f.mnuColumns, f.mnuBoxes}
            LoadBoard(f.Grid, "." & Solution.Substring(1, 39) & "." & Solution.Substring(41, 39) & ".")
            hint.PerformClick()
            Assert.Equal(Solution, Board(f.Grid))
        Next
        LoadBoard(f.Grid, Puzzle)
        f.mnuSolveAll.PerformClick()
        Assert.Equal(Solution, Board(f.Grid))
    End Sub

    <Fact>
    Public Sub NotesShowTheCandidatesAndHide()
        LoadBoard(f.Grid, Puzzle)
        f.mnuShowNotes.PerformClick()
        Assert.Equal("124", NotesOf(f.Grid, 0, 2))
        f.mnuHideNotes.PerformClick()
        Assert.Equal("", NotesOf(f.Grid, 0, 2))
    End Sub

    <Fact>
    Public Sub MistakesShowTheirMessages()
        LoadBoard(f.Grid, Puzzle)
        Dim shown As New List(Of String)
        ' At (0,2): 5 is in row 0, 8 in column 2, 6 in box 0.
        For Each n In {5, 8, 6}
            SuDokuNet.modSudoku.Number = n
            WithDialogs(Sub() ClickCell(f.Grid, 0, 2))
            shown.AddRange(Messages)
        Next
        WithDialogs(Sub() f.mnuUndo.PerformClick())
        shown.AddRange(Messages)
        Assert.Equal({"Value already in this row", "Value already in this column", "Value already in this mini-grid", "The undo stack is empty"}, shown)
        Assert.Equal(Puzzle.Replace("."c, " "c), Board(f.Grid))
    End Sub

    <Fact>
    Public Sub F1ShowsTheGeneralHelpTopic()
        Dim log As String = IO.Path.GetFullPath("hhctrl.log")
        File.Delete(log)
        Environment.SetEnvironmentVariable("HHCTRL_LOG", log)
        ' The key comes to the form as a key-down message (WM_KEYDOWN).
        Dim msg = Message.Create(f.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)
        GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {msg, Keys.F1})
        Assert.Equal("HtmlHelpA file=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SuDokuNet.chm") & " command=0 topic=General.htm", File.ReadAllText(log).Trim())
    End Sub

    <Fact>
    Public Sub PrintWritesThePageTheOptionsAskFor()
        LoadBoard(f.Grid, Puzzle, Solution)
        Dim answers = PrintedText(True)
        Dim soFar = PrintedText(False)
        Assert.Equal(Solution, answers)
        Assert.Equal(Puzzle.Replace(".", ""), soFar)
    End Sub

    ''' <summary>
    ''' Prints through the menu with Answers or Answers so far chosen, and returns the digits of the
    ''' board on the page that CUPS-PDF writes.
    ''' </summary>
    Private Function PrintedText(ByVal answers As Boolean) As String
        Dim folder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder)
        WithDialogs(Sub() f.mnuPrint.PerformClick(), onDialog:=Sub(d)
                                                                   CType(d.Controls.Find(If(answers, "chkAnswers", "chkAnswersSoFar"), True)(0), CheckBox).Checked = True
                                                                   CType(d.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                                                               End Sub)
        Dim pdf As String = Nothing
        Dim watch = Stopwatch.StartNew()
        Do While pdf Is Nothing And watch.Elapsed.TotalSeconds < 60
            Threading.Thread.Sleep(500)
            pdf = Directory.GetFiles(folder).Except(before).FirstOrDefault()
        Loop
        Threading.Thread.Sleep(1000)
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return String.Concat(text.Substring(text.IndexOf("SuDokuDotNet") + 12).Where(Function(c) Char.IsDigit(c)))
    End Function
End Class
