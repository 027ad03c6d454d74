Imports System.Drawing.Printing
Imports System.Drawing

''' <summary>
''' Drawing goes through Graphics.FromHwnd on the control's own handle, so mouse, solver and timer
''' code paint at once and not only in the Paint handler. The Paint handler redraws the whole board
''' from the data whenever GridDrawn is set.
''' </summary>
Public Class SuDokuGrid
    Inherits System.Windows.Forms.UserControl

    Public ppr As PrintPreview5.Preview
    Private WithEvents pdoc As New PrintDocument
    Private newCurNum As Integer
    Private newCurGrid As Integer
    Private newCurGX As Integer
    Private newCurGY As Integer
    Private newCurX As Integer
    Private newCurY As Integer
    Private newsqComplete As Integer
    ''' <summary>
    ''' Cells per box side across and down. DrawGrid makes SqX * SqY cells per side, 3 * 3 = 9, with
    ''' a thick red line every SqY rows and every SqX columns.
    ''' </summary>
    Private newSqX As Integer = 3
    Private newSqY As Integer = 3
    Private newGX As Integer
    Private newGY As Integer
    Private newCurPt As Point
    Private newSolving As Boolean = False
    Private newNeedFlash As Boolean = False
    Private newCancelled As Boolean = False
    Private newNeedSave As Boolean = False
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these take the control's size from
    ''' before InitializeComponent. DrawGrid later replaces both with the square cell size it
    ''' computes.
    ''' </summary>
    Private newcWid As Short = CShort(Me.Width / 9)
    Private newcHt As Short = CShort(Me.Height / 9)
    Private newShowNotes As Boolean = False
    Private newGridDrawn As Boolean = False
    Private newErasing As Boolean = False
    Private newSeverity As Difficulty = Difficulty.Moderate
    Private newTitle As String
    Private newGridSize As GS
    ''' <summary>
    ''' Undo and redo history of URec records. PutInGrid and DoErase push onto the undo stack,
    ''' DoUndo moves a record to the redo stack, DoRedo replays it, and ClearGrid empties both.
    ''' </summary>
    Private MyUStack As New Stack(Of URec)
    Private MyRStack As New Stack(Of URec)
    ''' <summary>
    ''' Per-box tallies for DoGrids, one gValue per number 1 to 9, rebuilt on every DoGrids call.
    ''' </summary>
    Private MygCheck(8) As gCheck
    ''' <summary>
    ''' Marks cells the solver has just filled, indexed (row, column). Timer1 blinks them, and
    ''' BackToBlack clears the marks and repaints the digits black.
    ''' </summary>
    Private Flash(8, 8) As Boolean
    ''' <summary>
    ''' Working record for SetUndo and for the record popped in DoUndo and DoRedo. URec is a
    ''' structure, so each Push stores its own copy.
    ''' </summary>
    Private CurUndo As URec
    ''' <summary>
    ''' Board state; after ClearGrid re-sizes it, rows run 0 to MaxNum - 1. MyRows(row).cells(col)
    ''' is the cell at that row and column, and assigning through the array element edits the stored
    ''' structure in place.
    ''' </summary>
    Friend MyRows(9) As Rows
    Friend MyAnswers(9) As Rows
    ''' <summary>
    ''' Per-number scratch for DoRest, slots 1 to 9: how many cells of the current box allow the
    ''' number and where they are.
    ''' </summary>
    Friend MygNums(9) As gNums
    Friend InRec As String
    Friend OutRec As String
    Public Mess As Integer
    ''' <summary>
    ''' Set once a puzzle is loaded or generated, and cleared by ClearGrid. DoRows, DoColumns and
    ''' DoGrids show message 4 and stop while it is False.
    ''' </summary>
    Friend FrameLoaded As Boolean
    Friend Creating As Boolean
    ''' <summary>
    ''' While True, ValidGrid accepts every board and PutInGrid writes no undo record. Givens read
    ''' from a file or the generator are therefore placed without the whole-board check and cannot
    ''' be undone.
    ''' </summary>
    Friend Loading As Boolean
    Friend OldAnswer As Integer
    ''' <summary>
    ''' Accepted rating range for a generated puzzle, compared with ratings read from the generator
    ''' output. CreateGrid sets both from Severity, and ReStartGrid reuses whatever values are left.
    ''' </summary>
    Friend DiffMax As Integer = 30
    Friend DiffMin As Integer = 23
    ''' <summary>
    ''' Control size captured in the constructor after InitializeComponent. DrawGrid divides these
    ''' rather than the current size, so resizing the control does not change the cell size.
    ''' </summary>
    Friend DefWidth As Integer
    Friend DefHeight As Integer
    ''' <summary>
    ''' Board side length, 9 once the constructor runs. ClearGrid sizes the arrays from it; some
    ''' loops use it, while others use the fixed bounds 0 To 8.
    ''' </summary>
    Friend MaxNum As Integer
    ''' <summary>
    ''' Puzzle count passed to the generator. In the rating search of CreateGrid and ReStartGrid it
    ''' is also compared with a header's rating to pick a fallback grid.
    ''' </summary>
    Friend Puzzles As Integer
    ''' <summary>
    ''' Cells found by FindPair, with X the column and Y the row; both stay (-1, -1) when no pair
    ''' was found.
    ''' </summary>
    Friend Find1 As Point
    Friend Find2 As Point
    Friend ToPrint As Integer
    Friend Const TNum As Integer = 105
    ''' <summary>
    ''' Message texts indexed by DoMess; the constructor fills slots 1 to 20, and slot 0 is not
    ''' filled.
    ''' </summary>
    Private emess(20) As String

    Public Property Title() As String
        Get
            Return newTitle
        End Get
        Set(ByVal Value As String)
            newTitle = Value
        End Set
    End Property

    Public Property GridSize() As GS
        Get
            Return newGridSize
        End Get
        Set(ByVal Value As GS)
            newGridSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Board sizes for GridSize. GS6x6 starts at 1, so GS9x9 = 2, GS12x12 = 3 and GS16x16 = 4, and
    ''' SetMyXY picks its box table from this value.
    ''' </summary>
    Public Enum GS
        GS6x6 = 1
        GS9x9
        GS12x12
        GS16x16
    End Enum

    Public Property Severity() As Difficulty
        Get
            Return newSeverity
        End Get
        Set(ByVal Value As Difficulty)
            newSeverity = Value
        End Set
    End Property

    ''' <summary>
    ''' Difficulty levels numbered Easy = 0 to Random = 4. CreateGrid maps each to a rating range, a
    ''' puzzle count and its title text.
    ''' </summary>
    Public Enum Difficulty
        Easy
        Moderate
        Hard
        Fiendish
        Random
    End Enum

    Public Property Cancelled() As Boolean
        Get
            Return newCancelled
        End Get
        Set(ByVal Value As Boolean)
            newCancelled = Value
        End Set
    End Property

    Public Property GridDrawn() As Boolean
        Get
            Return newGridDrawn
        End Get
        Set(ByVal Value As Boolean)
            newGridDrawn = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by PutInGrid whenever Solving is True and a number gets past the duplicate checks,
    ''' whether or not ValidGrid then accepts it. DoRows uses it to decide whether Timer1 starts
    ''' after an early exit, and BackToBlack clears it.
    ''' </summary>
    Public Property NeedFlash() As Boolean
        Get
            Return newNeedFlash
        End Get
        Set(ByVal Value As Boolean)
            newNeedFlash = Value
        End Set
    End Property

    ''' <summary>
    ''' Dirty flag, set by placements, erases, undo and every DrawNotes call, and cleared by
    ''' ClearGrid and by saving or loading.
    ''' </summary>
    Public Property NeedSave() As Boolean
        Get
            Return newNeedSave
        End Get
        Set(ByVal Value As Boolean)
            newNeedSave = Value
        End Set
    End Property

    ''' <summary>
    ''' True while DoRows, DoColumns or DoGrids runs; PutInGrid raises NeedFlash only then.
    ''' </summary>
    Public Property Solving() As Boolean
        Get
            Return newSolving
        End Get
        Set(ByVal Value As Boolean)
            newSolving = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the next click on a cell erases it through DoErase, which sets the flag back to
    ''' False.
    ''' </summary>
    Public Property Erasing() As Boolean
        Get
            Return newErasing
        End Get
        Set(ByVal Value As Boolean)
            newErasing = Value
        End Set
    End Property

    ''' <summary>
    ''' Set True by DrawNotes and the loaders when any cell has a note; no routine here sets it back
    ''' to False.
    ''' </summary>
    Public Property ShowNotes() As Boolean
        Get
            Return newShowNotes
        End Get
        Set(ByVal Value As Boolean)
            newShowNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' Cell size in pixels that DrawGrid computes and keeps square; PaintNum offsets digits by
    ''' fractions of it.
    ''' </summary>
    Public Property cWid() As Short
        Get
            Return newcWid
        End Get
        Set(ByVal Value As Short)
            newcWid = Value
        End Set
    End Property

    Public Property cHt() As Short
        Get
            Return newcHt
        End Get
        Set(ByVal Value As Short)
            newcHt = Value
        End Set
    End Property

    Public Property SqX() As Integer
        Get
            Return newSqX
        End Get
        Set(ByVal Value As Integer)
            newSqX = Value
        End Set
    End Property

    Public Property SqY() As Integer
        Get
            Return newSqY
        End Get
        Set(ByVal Value As Integer)
            newSqY = Value
        End Set
    End Property

    Public Property GX() As Integer
        Get
            Return newGX
        End Get
        Set(ByVal Value As Integer)
            newGX = Value
        End Set
    End Property

    Public Property GY() As Integer
        Get
            Return newGY
        End Get
        Set(ByVal Value As Integer)
            newGY = Value
        End Set
    End Property

    Public Property Curnum() As Integer
        Get
            Return newCurNum
        End Get
        Set(ByVal Value As Integer)
            newCurNum = Value
        End Set
    End Property

    ''' <summary>
    ''' Box index 0 to 8 in row-major order (0 top-left, 4 centre, 8 bottom-right). GetGrid sets it
    ''' from CurX and CurY, and IsInGrid, ReducePossibles and DoErase read it, so it must match the
    ''' cursor cell before those run.
    ''' </summary>
    Public Property CurGrid() As Integer
        Get
            Return newCurGrid
        End Get
        Set(ByVal Value As Integer)
            newCurGrid = Value
        End Set
    End Property

    ''' <summary>
    ''' Column within the current box, 0 to 2, set by GetGrid alongside CurGY.
    ''' </summary>
    Public Property CurGX() As Integer
        Get
            Return newCurGX
        End Get
        Set(ByVal Value As Integer)
            newCurGX = Value
        End Set
    End Property

    Public Property CurGY() As Integer
        Get
            Return newCurGY
        End Get
        Set(ByVal Value As Integer)
            newCurGY = Value
        End Set
    End Property

    ''' <summary>
    ''' Cursor column. It is -1 after a click that misses every cell, and PaintNote, PaintNum and
    ''' ClearSq then treat the cursor as no cell.
    ''' </summary>
    Public Property CurX() As Integer
        Get
            Return newCurX
        End Get
        Set(ByVal Value As Integer)
            newCurX = Value
        End Set
    End Property

    Public Property CurY() As Integer
        Get
            Return newCurY
        End Get
        Set(ByVal Value As Integer)
            newCurY = Value
        End Set
    End Property

    ''' <summary>
    ''' Count of filled cells from DoScore, where 81 means a full board. Solve and DoRows compare it
    ''' before and after a pass to detect progress.
    ''' </summary>
    Public Property sqComplete() As Integer
        Get
            Return newsqComplete
        End Get
        Set(ByVal Value As Integer)
            newsqComplete = Value
        End Set
    End Property

    ''' <summary>
    ''' Mouse position that SetXY hit-tests against the cell rectangles.
    ''' </summary>
    Public Property CurPt() As Point
        Get
            Return newCurPt
        End Get
        Set(ByVal Value As Point)
            newCurPt = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores Curnum as the solution digit of the cursor cell and leaves Guess, candidates and
    ''' notes alone. CreateGrid and ReStartGrid call it for the solution block.
    ''' </summary>
    Public Sub PutInAnswers()
        MyRows(CurY).cells(CurX).Answer = Curnum
    End Sub

    ''' <summary>
    ''' Places Curnum in the cursor cell and returns True on success. The row, column and box checks
    ''' need CurGrid to match the cursor, so callers run GetGrid first. The number is written before
    ''' ValidGrid runs, so the check sees the cell as filled while its neighbours still list the
    ''' number as a candidate; a refused number is taken out again and the board is as before. On
    ''' success, candidates are pruned, the score is recounted and, unless Loading is set, an undo
    ''' record is pushed. The Mess parameter selects message 20 on refusal and hides the field of
    ''' the same name.
    ''' </summary>
    Public Function PutInGrid(Optional ByVal Mess As Boolean = False) As Boolean
        Dim placed As Boolean
        ' Curnum 0 stands for a blank, so loaders can feed every cell through here and blanks
        ' return False. A cursor off the board (-1) also returns False.
        If CurX < 0 Or CurY < 0 Or Curnum = 0 Then
            placed = False
        ElseIf IsInRow() Then
            placed = False
        ElseIf IsInCol() Then
            placed = False
        ElseIf IsInGrid() Then
            placed = False
        ElseIf Curnum < 1 Then
            placed = False
        Else
            MyRows(CurY).cells(CurX).Guess = Curnum
            If Solving Then
                NeedFlash = True
            End If
            ' Example: suppose this cell was the last empty cell in its row allowing 7, and 7 is
            ' not placed in that row. Writing 5 here leaves 7 nowhere to go in the row, so
            ' ValidGrid returns False and the 5 is taken out.
            If Not ValidGrid() Then
                MyRows(CurY).cells(CurX).Guess = 0
                placed = False
                If Mess Then
                    DoMess(20)
                End If
            Else
                ' GetGrid runs again so that ReducePossibles prunes the right box even if the
                ' caller left CurGrid stale.
                GetGrid()
                ReducePossibles()
                DoScore()
                If Not Loading Then
                    SetUndo(Curnum, CurY, CurX, 1)
                End If
                placed = True
                NeedSave = True
            End If
        End If
        Return placed
    End Function

    ''' <summary>
    ''' Prunes after a placement. The placed cell loses every candidate, and every other cell in its
    ''' row, column and box loses Curnum as a candidate and as a note. Clearing all candidates of a
    ''' filled cell lets the single-finders, FindPair and ValidGrid skip filled cells by their flags
    ''' alone. Returns at once for Curnum below 1.
    ''' </summary>
    Public Sub ReducePossibles()
        If Curnum < 1 Then
            Exit Sub
        End If
        Dim colStart As Short, rowStart As Short, col As Short
        Dim row As Short = CShort(CurY)
        Dim n As Short
        For col = 0 To MaxNum - 1
            ' The placed cell itself drops all nine candidates; its neighbours in the row drop
            ' only Curnum.
            If col = CurX Then
                For colStart = 1 To 9
                    MyRows(row).cells(col).Possible(colStart) = False
                Next
            Else
                MyRows(row).cells(col).Possible(Curnum) = False
            End If
            MyRows(row).cells(col).Notes(Curnum) = False
        Next
        col = CShort(CurX)
        For row = 0 To MaxNum - 1
            If row = CurY Then
                For rowStart = 1 To 9
                    MyRows(row).cells(col).Possible(rowStart) = False
                Next
            Else
                MyRows(row).cells(col).Possible(Curnum) = False
            End If
            MyRows(row).cells(col).Notes(Curnum) = False
        Next
        ' colStart and rowStart served above as candidate counters. SetMyXY now overwrites them
        ' with the box's top-left column and row; for example, box 7 gives column 3, row 6.
        SetMyXY(CurGrid, colStart, rowStart)
        For row = rowStart To rowStart + 2
            For col = colStart To colStart + 2
                ' In the box, the placed cell is found by its Guess rather than its position,
                ' since it is the only cell there holding Curnum.
                If MyRows(row).cells(col).Guess = Curnum Then
                    For n = 1 To 9
                        MyRows(row).cells(col).Possible(n) = False
                    Next
                Else
                    MyRows(row).cells(col).Possible(Curnum) = False
                    MyRows(row).cells(col).Notes(Curnum) = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' True when Curnum is already placed in row CurY, the cursor cell included. Rows from 9 up
    ''' count as not found.
    ''' </summary>
    Public Function IsInRow() As Boolean
        Dim found As Boolean = False
        If CurY < 9 Then
            Dim col As Integer
            For col = 0 To MaxNum - 1
                If Curnum = MyRows(CurY).cells(col).Guess Then
                    found = True
                    Exit For
                End If
            Next
        End If
        Return found
    End Function

    ''' <summary>
    ''' Column counterpart of IsInRow, for column CurX.
    ''' </summary>
    Public Function IsInCol() As Boolean
        Dim found As Boolean = False
        Dim row As Integer
        For row = 0 To MaxNum - 1
            If Curnum = MyRows(row).cells(CurX).Guess Then
                found = True
                Exit For
            End If
        Next
        Return found
    End Function

    ''' <summary>
    ''' Box counterpart over box CurGrid, returning at the first match.
    ''' </summary>
    Public Function IsInGrid() As Boolean
        Dim colStart As Integer, rowStart As Integer
        Dim found As Boolean = False
        SetMyXY(CurGrid, colStart, rowStart)
        Dim col As Integer, row As Integer
        For row = rowStart To rowStart + 2
            For col = colStart To colStart + 2
                If Curnum = MyRows(row).cells(col).Guess Then
                    found = True
                    Return found
                End If
            Next
        Next
        Return found
    End Function

    ''' <summary>
    ''' Applies two box rules to each box in turn. First it lists, for each number, the empty cells
    ''' of the box that still allow it (MygNums). A number with one such cell is placed there. When
    ''' a number's two or three cells share a row or a column, the number must sit in that line
    ''' inside this box, so it is struck as candidate and note from the rest of that line in the
    ''' other two boxes. Ends by repainting all notes.
    ''' </summary>
    Public Sub DoRest()
        Dim pos As Point
        Dim leftCol As Integer, topRow As Integer
        pos.X = -1
        pos.Y = -1
        Dim sameRow As Boolean, sameCol As Boolean
        Dim box As Integer, col As Integer, row As Integer, num As Integer
        Dim blank As gNums
        ' blank is the reset template, with count 0 and every position (-1, -1). Assigning a
        ' structure copies its fields but not its array, so numbers reset from blank share blank's
        ' gPos array until ReDim Preserve below gives each its own new one.
        blank.Initialize()
        For num = 1 To 9
            blank.ct = 0
            blank.gPos(num) = pos
        Next
        For num = 1 To 9
            MygNums(num) = New gNums
            MygNums(num).Initialize()
            MygNums(num) = blank
            ReDim MygNums(num).gPos(0)
        Next
        ' The Select turns the box index into its top-left cell, the same table SetMyXY holds for
        ' a 9 by 9 board.
        For box = 0 To 8
            Select Case box
                Case 0 : topRow = 0 : leftCol = 0
                Case 1 : topRow = 0 : leftCol = 3
                Case 2 : topRow = 0 : leftCol = 6
                Case 3 : topRow = 3 : leftCol = 0
                Case 4 : topRow = 3 : leftCol = 3
                Case 5 : topRow = 3 : leftCol = 6
                Case 6 : topRow = 6 : leftCol = 0
                Case 7 : topRow = 6 : leftCol = 3
                Case 8 : topRow = 6 : leftCol = 6
            End Select
            If box > 0 Then
                For num = 1 To 9
                    MygNums(num) = blank
                Next
            End If
            For row = topRow To topRow + 2
                For col = leftCol To leftCol + 2
                    pos.X = col
                    pos.Y = row
                    If MyRows(row).cells(col).Guess = 0 Then
                        For num = 1 To 9
                            If MyRows(row).cells(col).Possible(num) Then
                                ' gPos is 1-based: the k-th cell found for a number goes into
                                ' gPos(k), and the array grows by one each time. Example: 4
                                ' allowed at (row 3, col 5) and then at (row 5, col 5) gives ct =
                                ' 2, with gPos(1) = (5, 3) and gPos(2) = (5, 5) as (X, Y).
                                MygNums(num).ct += 1
                                ReDim Preserve MygNums(num).gPos(MygNums(num).ct)
                                MygNums(num).gPos(MygNums(num).ct) = pos
                            End If
                        Next
                    End If
                Next
            Next
            For num = 1 To 9
                sameRow = False
                sameCol = False
                ' A number with a single home in the box is placed at once. When PutInGrid refuses
                ' it, only the notes are repainted.
                If MygNums(num).ct = 1 Then
                    CurX = MygNums(num).gPos(1).X
                    CurY = MygNums(num).gPos(1).Y
                    Curnum = num
                    GetGrid()
                    If PutInGrid(False) Then
                        ClearSq()
                        PaintNum(Brushes.Black)
                        Flash(CurY, CurX) = True
                    Else
                        DrawNotes()
                    End If
                End If
                ' Two or three homes are compared: equal X means one column, and equal Y means one
                ' row. Distinct cells cannot share both, so at most one flag ends True.
                If MygNums(num).ct = 2 Then
                    If MygNums(num).gPos(1).X = MygNums(num).gPos(2).X Then
                        sameRow = False
                        sameCol = True
                    End If
                    If MygNums(num).gPos(1).Y = MygNums(num).gPos(2).Y Then
                        sameRow = True
                        sameCol = False
                    End If
                ElseIf MygNums(num).ct = 3 Then
                    If MygNums(num).gPos(1).X = MygNums(num).gPos(2).X And MygNums(num).gPos(1).X = MygNums(num).gPos(3).X Then
                        sameRow = False
                        sameCol = True
                    End If
                    If MygNums(num).gPos(1).Y = MygNums(num).gPos(2).Y And MygNums(num).gPos(1).Y = MygNums(num).gPos(3).Y Then
                        sameRow = True
                        sameCol = False
                    End If
                End If
                ' Example: box 4 (leftCol 3) with 7 allowed only in row 4 clears 7 from row 4,
                ' columns 0 to 2 and 6 to 8, and leaves the box's own cells untouched.
                If sameRow Then
                    row = MygNums(num).gPos(1).Y
                    Select Case leftCol
                        Case 0, 1, 2
                            For col = 3 To 8
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                        Case 3, 4, 5
                            For col = 0 To 2
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                            For col = 6 To 8
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                        Case 6, 7, 8
                            For col = 0 To 5
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                    End Select
                End If
                ' The same rule for a column: rows outside this box's band lose the number.
                If sameCol Then
                    col = MygNums(num).gPos(1).X
                    Select Case topRow
                        Case 0, 1, 2
                            For row = 3 To 8
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                        Case 3, 4, 5
                            For row = 0 To 2
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                            For row = 6 To 8
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                        Case 6, 7, 8
                            For row = 0 To 5
                                MyRows(row).cells(col).Possible(num) = False
                                MyRows(row).cells(col).Notes(num) = False
                            Next
                    End Select
                End If
            Next
        Next
        DrawNotes()
    End Sub

    ''' <summary>
    ''' Maps the cursor to its box index and its place inside the box. Example: CurY = 4 and CurX =
    ''' 7 give band 3 plus column step 2, so grid 5, with CurGY = 1 and CurGX = 1. Values outside 0
    ''' to 8 match no case: the result stays at the band or 0, and CurGX or CurGY keeps its old
    ''' value.
    ''' </summary>
    Public Function GetGrid() As Integer
        Dim grid As Integer
        Select Case CurY
            Case 0 : grid = 0 : CurGY = 0
            Case 1 : grid = 0 : CurGY = 1
            Case 2 : grid = 0 : CurGY = 2
            Case 3 : grid = 3 : CurGY = 0
            Case 4 : grid = 3 : CurGY = 1
            Case 5 : grid = 3 : CurGY = 2
            Case 6 : grid = 6 : CurGY = 0
            Case 7 : grid = 6 : CurGY = 1
            Case 8 : grid = 6 : CurGY = 2
        End Select
        Select Case CurX
            Case 0 : CurGX = 0
            Case 1 : CurGX = 1
            Case 2 : CurGX = 2
            Case 3 : grid += 1 : CurGX = 0
            Case 4 : grid += 1 : CurGX = 1
            Case 5 : grid += 1 : CurGX = 2
            Case 6 : grid += 2 : CurGX = 0
            Case 7 : grid += 2 : CurGX = 1
            Case 8 : grid += 2 : CurGX = 2
        End Select
        CurGrid = grid
        Return grid
    End Function

    ''' <summary>
    ''' Turns CurPt into a cell by testing each cell's rectangle in row-major order. The first hit
    ''' sets CurX and CurY and, through GetGrid, CurGrid. A point on no cell leaves CurX and CurY at
    ''' -1, which MouseUp treats as a miss.
    ''' </summary>
    Public Sub SetXY()
        Dim col As Integer, row As Integer
        For row = 0 To MaxNum - 1
            For col = 0 To MaxNum - 1
                If MyRows(row).cells(col).cRect.Contains(CurPt) Then
                    CurX = col
                    CurY = row
                    GetGrid()
                    Exit Sub
                End If
            Next
        Next
        CurX = -1
        CurY = -1
    End Sub

    ''' <summary>
    ''' Rebuilds both boards for MaxNum rows and columns: no guesses or answers, every number a
    ''' candidate, no notes, empty undo and redo stacks, and flashing and completion display
    ''' stopped. No grid counts as loaded until a load or a new puzzle fills it.
    ''' </summary>
    Public Sub ClearGrid()
        Dim sqHeight As Short
        Dim sqWidth As Short = CShort(Me.Width / MaxNum)
        sqHeight = CShort((Me.Height - ss.Height) / MaxNum)
        Dim gr As Graphics = Graphics.FromHwnd(Me.Handle)
        ' Seeds Rnd, which picks the Random rating bound in CreateGrid and the ring colours in
        ' Timer2_Tick.
        Randomize()
        GridDrawn = False
        ' BackToBlack acts only while Timer1 is enabled, so it must run before Timer1 is switched
        ' off here. Otherwise flashed digits would stay red or blank and Flash would keep its
        ' marks.
        BackToBlack()
        Timer2.Enabled = False
        Timer1.Enabled = False
        sqComplete = 0
        ' MaxNum must be set before this call; with 9, the rows run 0 to 8.
        ReDim MyRows(MaxNum - 1)
        ReDim MyAnswers(MaxNum - 1)
        ' The rectangles use a fixed 50-pixel pitch that overrides the sizes worked out above;
        ' cell (row 2, column 3) gets X 150, Y 100, 50 by 50. SetXY, PaintNum, PaintNote and
        ' ClearSq all work from these rectangles.
        sqWidth = 50
        sqHeight = 50
        Dim col As Short, row As Short, n As Short
        For row = 0 To MaxNum - 1
            MyRows(row) = New Rows
            MyRows(row).Initialize()
            MyAnswers(row) = New Rows
            MyAnswers(row).Initialize()
            ReDim MyRows(row).cells(MaxNum - 1)
            ReDim MyAnswers(row).cells(MaxNum - 1)
            For col = 0 To MaxNum - 1
                MyRows(row).cells(col) = New Cell
                MyRows(row).cells(col).Initialize()
                MyAnswers(row).cells(col) = New Cell
                MyAnswers(row).cells(col).Initialize()
                MyRows(row).cells(col).Answer = 0
                MyRows(row).cells(col).Guess = 0
                MyRows(row).cells(col).Possible.Initialize()
                MyRows(row).cells(col).Notes.Initialize()
                MyRows(row).cells(col).cRect.X = col * sqWidth
                MyRows(row).cells(col).cRect.Y = row * sqHeight
                MyRows(row).cells(col).cRect.Width = sqWidth
                MyRows(row).cells(col).cRect.Height = sqHeight
                ' Candidates and notes are read in slots 1 to 9.
                For n = 1 To 9
                    MyRows(row).cells(col).Possible(n) = True
                    MyRows(row).cells(col).Notes(n) = False
                Next
                MyAnswers(row).cells(col).Answer = 0
                MyAnswers(row).cells(col).Guess = 0
            Next
        Next
        MyUStack.Clear()
        MyRStack.Clear()
        FrameLoaded = False
        NeedSave = False
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Works out a square cell size, draws the grid lines and resizes the control to fit. The size
    ''' is DefWidth, and DefHeight less ss.Height, each divided by SqX * 3 or SqY * 3 cells, and the
    ''' larger result is used both ways. Example: 450 and 400 give cWid 50 and cHt 44, so both
    ''' become 50 and the grid is 9 * 50 = 450 pixels square.
    ''' </summary>
    Public Sub DrawGrid()
        Dim gr As Graphics = Graphics.FromHwnd(Me.Handle)
        cWid = CShort(DefWidth / (SqX * 3))
        cHt = CShort((DefHeight - ss.Height) / (SqY * 3))
        If cWid > cHt Then
            cHt = cWid
        Else
            cWid = cHt
        End If
        Dim gridWidth As Short = CShort(SqX * SqY * cWid)
        Dim gridHeight As Short = CShort(SqX * SqY * cHt)
        Dim row As Short, col As Short
        For row = 0 To SqX * SqY - 1
            ' Rows 0, 3 and 6 (row Mod SqY = 0) get a 4-pixel red band and the rest a 2-pixel
            ' black line. The extra red band below closes the bottom edge inside the grid.
            If row Mod SqY = 0 Then
                gr.FillRectangle(Brushes.Red, 0, row * cHt, gridWidth, 4)
            Else
                gr.FillRectangle(Brushes.Black, 0, row * cHt, gridWidth, 2)
            End If
        Next
        gr.FillRectangle(Brushes.Red, 0, SqX * SqY * cHt - 4, gridWidth, 4)
        For col = 0 To SqY * SqX - 1
            If col Mod SqX = 0 Then
                gr.FillRectangle(Brushes.Red, col * cWid, 0, 4, gridHeight)
            Else
                gr.FillRectangle(Brushes.Black, col * cWid, 4, 2, gridHeight)
            End If
        Next
        gr.FillRectangle(Brushes.Red, SqY * SqX * cWid - 4, 0, 4, gridHeight)
        ' The control is sized to the grid plus 22 pixels below it, and GridDrawn then lets the
        ' Paint handler redraw the board.
        Me.Width = gridWidth
        Me.Height = gridHeight + 22
        gr.Dispose()
        GridDrawn = True
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Shows message m from emess in a modal box with an OK button and the Asterisk icon. Callers
    ''' pass indexes 4 and 14 to 20.
    ''' </summary>
    Public Sub DoMess(ByVal m As Short)
        MessageBox.Show(emess(m), "SuDokuDotNet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
    End Sub

    ''' <summary>
    ''' InitializeComponent runs first because ClearGrid touches Timer1, Timer2 and the control's
    ''' handle. GridSize and MaxNum are set before ClearGrid, which sizes the arrays from MaxNum,
    ''' and before any SetMyXY call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        emess(1) = "The current grid has changed"
        emess(2) = "Do you wish to save it?" & vbTab
        emess(3) = "You are advised to save your grid at this point" & vbTab
        emess(4) = "No grid has been loaded yet - Sorry" & vbTab
        emess(5) = "Su Doku Solver" & vbTab
        emess(6) = "O.K." & vbTab
        emess(7) = "(Yes)"
        emess(8) = "(No)"
        emess(9) = "(Cancel)"
        emess(10) = vbTab & "Do you wish to print" & vbTab
        emess(11) = "(Notes)"
        emess(12) = "(Hints)"
        emess(13) = "(None)"
        emess(14) = "Value already in this row"
        emess(15) = "Value already in this column" & vbTab
        emess(16) = "Value already in this mini-grid" & vbTab
        emess(17) = "The undo stack is empty"
        emess(18) = "The redo stack is empty" & vbTab
        emess(19) = "Square is occupied - Please use erase" & vbTab
        emess(20) = "This grid is no longer valid"
        ' Size after InitializeComponent, kept as the base that DrawGrid divides.
        DefHeight = Me.Height
        DefWidth = Me.Width
        GridSize = GS.GS9x9
        MaxNum = 9
        ClearGrid()
    End Sub

    ''' <summary>
    ''' Draws Curnum in brush c inside the cursor cell's rectangle, offset a quarter of cHt down and
    ''' a fifth of cWid right. Example: with cHt = cWid = 50 and the cell at (150, 100), the text
    ''' box starts at X 160, Y 112, since CInt rounds 112.5 to the even 112. Nothing is erased
    ''' first, so callers run ClearSq when the cell may already show something. Only CurX is tested;
    ''' CurY must be on the board.
    ''' </summary>
    Public Sub PaintNum(ByVal c As Brush)
        Dim gr As Graphics = Graphics.FromHwnd(Me.Handle)
        Dim rect As Rectangle
        Dim numText As String = ""
        If CurX >= 0 Then
            numText = Str(Curnum)
            rect = MyRows(CurY).cells(CurX).cRect
            rect.Y = CInt(rect.Y + cHt / 4)
            rect.X = CInt(rect.X + cWid / 5)
            gr.DrawString(numText, lbLarge.Font, c, rect)
        End If
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Blanks the cursor cell with ClearSq, then writes s in the small font 1 pixel right and 2
    ''' down from the cell's corner. An empty s leaves just the blanked cell.
    ''' </summary>
    Public Sub PaintNote(ByVal s As String)
        Dim gr As Graphics = Graphics.FromHwnd(Me.Handle)
        If CurX >= 0 Then
            Dim rect As Rectangle = MyRows(CurY).cells(CurX).cRect
            rect.Y = rect.Y + 2
            rect.X = rect.X + 1
            ClearSq()
            gr.DrawString(s, lbSmall.Font, Brushes.Black, rect)
        End If
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Handles a click: it finds the cell, then erases it, places Curnum or toggles a note. Curnum
    ''' is the number picked before the click; it is kept in num because BackToBlack overwrites
    ''' Curnum when it repaints flashed cells, and it is put back before use. Erasing is checked
    ''' before occupancy, so an occupied cell can be cleared; otherwise an occupied cell refuses
    ''' with message 19. The left button places through PutInGrid, and other buttons toggle a note
    ''' on an empty cell.
    ''' </summary>
    Private Sub SuDokuGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        CurPt = e.Location
        Dim oldX As Integer, oldY As Integer
        Dim num As Integer = Curnum
        BackToBlack()
        SetXY()
        ' A click outside every cell does nothing beyond restoring Curnum.
        If CurX < 0 Or CurY < 0 Then
            Curnum = num
            Exit Sub
        End If
        If Erasing Then
            DoErase(True)
            Exit Sub
        End If
        Curnum = num
        If MyRows(CurY).cells(CurX).Guess > 0 Then
            DoMess(19)
            Exit Sub
        End If
        ' These three checks repeat PutInGrid's own tests so that each refusal can name its reason
        ' (messages 14, 15 and 16). PutInGrid then fails only on ValidGrid, with message 20.
        If e.Button = MouseButtons.Left Then
            If IsInRow() Then
                DoMess(14)
                Exit Sub
            End If
            If IsInCol() Then
                DoMess(15)
                Exit Sub
            End If
            If IsInGrid() Then
                DoMess(16)
                Exit Sub
            End If
            oldX = CurX
            oldY = CurY
            If PutInGrid(True) Then
                CurX = oldX
                CurY = oldY
                ClearSq()
                PaintNum(Brushes.Black)
                DrawNotes()
            Else
                DrawNotesSq()
            End If
        ElseIf MyRows(CurY).cells(CurX).Guess = 0 Then
            ' Any other button flips the note for Curnum on an empty cell and repaints just that
            ' cell. With Curnum 0 it flips slot 0, which no drawing or saving loop reads.
            MyRows(CurY).cells(CurX).Notes(Curnum) = Not MyRows(CurY).cells(CurX).Notes(Curnum)
            DrawNotesSq()
        End If
        NeedSave = True
    End Sub

    ''' <summary>
    ''' Repaints lines, then placed digits, then notes for empty cells, so notes never cover a
    ''' digit. Nothing is drawn until DrawGrid has run once and set GridDrawn.
    ''' </summary>
    Private Sub SuDokuGrid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If GridDrawn Then
            DrawGrid()
            DrawNums()
            DrawNotes()
        End If
    End Sub

    ''' <summary>
    ''' Paints every placed digit in black by moving the cursor to each filled cell. Afterwards
    ''' CurX, CurY and Curnum hold the last filled cell in row-major order, so callers that need the
    ''' cursor must set it again.
    ''' </summary>
    Public Sub DrawNums()
        Dim col As Integer, row As Integer
        For row = 0 To 8
            For col = 0 To 8
                If MyRows(row).cells(col).Guess > 0 Then
                    Curnum = MyRows(row).cells(col).Guess
                    CurX = col
                    CurY = row
                    PaintNum(Brushes.Black)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Makes each empty cell's notes match its current candidates, showing all pencil marks. It
    ''' repaints nothing, so a DrawNotes call must follow to update the screen.
    ''' </summary>
    Public Sub SetAllNotes()
        Dim col, row, num
        For row = 0 To 8
            For col = 0 To 8
                If MyRows(row).cells(col).Guess = 0 Then
                    For num = 1 To 9
                        MyRows(row).cells(col).Notes(num) = MyRows(row).cells(col).Possible(num)
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears every note, those of filled cells included, then repaints. Candidates are kept, so
    ''' SetAllNotes can bring the marks back.
    ''' </summary>
    Public Sub HideNotes()
        Dim col, row, num
        For row = 0 To 8
            For col = 0 To 8
                For num = 1 To 9
                    MyRows(row).cells(col).Notes(num) = False
                Next
            Next
        Next
        DrawNotes()
        NeedSave = True
    End Sub

    ''' <summary>
    ''' Repaints the notes of every empty cell and restores CurX and CurY afterwards, leaving Curnum
    ''' alone. Each call also sets NeedSave, so routines that only redraw notes still mark the board
    ''' as changed.
    ''' </summary>
    Public Sub DrawNotes()
        Dim oldX As Integer, oldY As Integer
        Dim noteText As String = ""
        oldX = CurX
        oldY = CurY
        Dim col As Integer, row As Integer, num As Integer
        For row = 0 To MaxNum - 1
            For col = 0 To MaxNum - 1
                If MyRows(row).cells(col).Guess = 0 Then
                    noteText = ""
                    For num = 1 To 9
                        If MyRows(row).cells(col).Notes(num) Then
                            noteText &= Str(num)
                        End If
                        ' PaintNote runs inside the number loop, so an empty cell is blanked and
                        ' redrawn nine times with its growing text, and the last pass leaves the
                        ' full list. Example: with notes on 2 and 7, the cell is drawn empty at n
                        ' = 1, with 2 from n = 2 to 6, and with 2 and 7 from n = 7 to 9.
                        CurX = col
                        CurY = row
                        PaintNote(noteText)
                        If noteText <> "" Then
                            ShowNotes = True
                        End If
                    Next
                End If
            Next
        Next
        CurX = oldX
        CurY = oldY
        NeedSave = True
    End Sub

    ''' <summary>
    ''' Repaints the notes of the cell at CurX, CurY; a cell without notes is left blank.
    ''' </summary>
    Public Sub DrawNotesSq()
        Dim noteText As String = ""
        Dim num As Integer
        For num = 1 To 9
            If MyRows(CurY).cells(CurX).Notes(num) Then
                noteText &= Str(num)
            End If
        Next
        PaintNote(noteText)
    End Sub

    ''' <summary>
    ''' Fills the cursor cell with beige, inset 4 pixels on each side so the grid lines stay; a
    ''' 50-pixel cell at (150, 100) gets a 42 by 42 fill at (154, 104). A cursor with a negative
    ''' coordinate, as after a missed click, draws nothing.
    ''' </summary>
    Public Sub ClearSq()
        Dim gr As Graphics = Graphics.FromHwnd(Me.Handle)
        If CurX < 0 Or CurY < 0 Or CurX > 8 Or CurY > 9 Then
            gr.Dispose()
            Exit Sub
        End If
        Dim rect As Rectangle = MyRows(CurY).cells(CurX).cRect
        rect.Y = rect.Y + 4
        rect.X = rect.X + 4
        rect.Width = rect.Width - 8
        rect.Height = rect.Height - 8
        gr.FillRectangle(Brushes.Beige, rect)
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the board, in the layout LoadGrid reads, to the file picked in sfd's dialog. The
    ''' layout is one line of 81 solution digits and one line of 81 placed digits, both row-major
    ''' with a space for 0, then 81 lines of nine Y or N note flags, one line per cell in row-major
    ''' order. File number 1 is used, so no other file may hold that number at the time. Cancelling
    ''' writes nothing and keeps NeedSave.
    ''' </summary>
    Public Sub SaveGrid()
        Dim num As Integer
        If sfd.ShowDialog() = DialogResult.OK Then
            FileOpen(1, sfd.FileName, OpenMode.Output)
            Dim line As String = ""
            Dim col As Integer, row As Integer, n As Integer
            For row = 0 To 8
                For col = 0 To 8
                    num = MyRows(row).cells(col).Answer
                    If num = 0 Then
                        line &= " "
                    Else
                        ' Trim keeps each digit to one character, so a cell's value sits at
                        ' position row * 9 + col + 1 of the line; row 2, column 4 is at 23.
                        line &= Trim(Str(num))
                    End If
                Next
            Next
            PrintLine(1, line)
            line = ""
            For row = 0 To 8
                For col = 0 To 8
                    num = MyRows(row).cells(col).Guess
                    If num = 0 Then
                        line &= " "
                    Else
                        line &= Trim(Str(num))
                    End If
                Next
            Next
            PrintLine(1, line)
            line = ""
            For row = 0 To 8
                For col = 0 To 8
                    For n = 1 To 9
                        num = MyRows(row).cells(col).Guess
                        If num = 0 Then
                            If MyRows(row).cells(col).Notes(n) Then
                                line &= "Y"
                            Else
                                line &= "N"
                            End If
                        Else
                            ' A filled cell's line is replaced, not appended to, on each of the
                            ' nine passes. It therefore ends as exactly nine N flags, and the
                            ' cell's notes are not kept.
                            line = "NNNNNNNNN"
                        End If
                    Next
                    PrintLine(1, line)
                    line = ""
                Next
            Next
            FileClose(1)
            NeedSave = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the same three-part layout as SaveGrid, without a dialog, to Work plus fn plus .sud;
    ''' for example, fn "1" gives Work1.sud. The name is relative, so the file lands in the current
    ''' directory, which CreateGrid and ReStartGrid set to the application folder. Solve uses these
    ''' files as checkpoints.
    ''' </summary>
    Public Sub SaveWorkFile(ByVal fn As String)
        Dim num As Integer
        Dim fileName As String
        fileName = "Work" & fn & ".sud"
        FileOpen(1, fileName, OpenMode.Output)
        Dim line As String = ""
        Dim col As Integer, row As Integer, n As Integer
        For row = 0 To 8
            For col = 0 To 8
                num = MyRows(row).cells(col).Answer
                If num = 0 Then
                    line &= " "
                Else
                    line &= Trim(Str(num))
                End If
            Next
        Next
        PrintLine(1, line)
        line = ""
        For row = 0 To 8
            For col = 0 To 8
                num = MyRows(row).cells(col).Guess
                If num = 0 Then
                    line &= " "
                Else
                    line &= Trim(Str(num))
                End If
            Next
        Next
        PrintLine(1, line)
        line = ""
        For row = 0 To 8
            For col = 0 To 8
                For n = 1 To 9
                    num = MyRows(row).cells(col).Guess
                    If num = 0 Then
                        If MyRows(row).cells(col).Notes(n) Then
                            line &= "Y"
                        Else
                            line &= "N"
                        End If
                    Else
                        line = "NNNNNNNNN"
                    End If
                Next
                PrintLine(1, line)
                line = ""
            Next
        Next
        FileClose(1)
        NeedSave = False
    End Sub

    ''' <summary>
    ''' Reads a file in SaveGrid's layout, chosen through ofd's dialog. The board is cleared and
    ''' redrawn before the dialog opens, so cancelling leaves an empty board with FrameLoaded False.
    ''' Solution digits go straight into Answer. Placed digits go through PutInGrid so candidates
    ''' shrink as they arrive, with Loading skipping ValidGrid and undo. Note lines are applied only
    ''' to empty cells, and only when they contain a Y.
    ''' </summary>
    Public Sub LoadGrid()
        Dim ch As Char
        Dim pos As Integer
        Dim cellChar As Char
        Loading = True
        ClearGrid()
        DrawGrid()
        If ofd.ShowDialog() = DialogResult.OK Then
            FileOpen(1, ofd.FileName, OpenMode.Input)
            ' Finally closes file 1 even when a read fails. The exception still leaves the method,
            ' so the flags after End Try are not reset in that case.
            Try
                Dim line As String = LineInput(1)
                Dim col As Integer, row As Integer
                For row = 0 To MaxNum - 1
                    For col = 0 To MaxNum - 1
                        ' Mid is 1-based, so row 2, column 4 reads character 2 * 9 + 4 + 1 = 23.
                        pos = row * MaxNum + col + 1
                        cellChar = CChar(Mid(line, pos, 1))
                        If cellChar = " " Then
                            Curnum = 0
                        Else
                            Curnum = Val(cellChar)
                        End If
                        MyRows(row).cells(col).Answer = Curnum
                    Next
                Next
                line = LineInput(1)
                For row = 0 To MaxNum - 1
                    For col = 0 To MaxNum - 1
                        pos = row * MaxNum + col + 1
                        cellChar = CChar(Mid(line, pos, 1))
                        If cellChar = " " Then
                            Curnum = 0
                        Else
                            Curnum = Val(cellChar)
                        End If
                        CurX = col
                        CurY = row
                        GetGrid()
                        ' Blanks arrive as Curnum 0, which PutInGrid turns away without changing
                        ' anything.
                        PutInGrid(False)
                    Next
                Next
                CurY = 0
                CurX = 0
                ' Here row only counts the 81 note lines. CurX and CurY step through the cells in
                ' row-major order, with CurX wrapping to 0 and CurY advancing after column 8.
                For row = 1 To 81
                    line = LineInput(1)
                    If InStr(line, "Y") <> 0 Then
                        ShowNotes = True
                        If MyRows(CurY).cells(CurX).Guess = 0 Then
                            For col = 1 To 9
                                ch = CChar(Mid(line, col, 1))
                                MyRows(CurY).cells(CurX).Notes(col) = (ch = "Y")
                            Next
                            DrawNotesSq()
                        End If
                    End If
                    CurX = (CurX + 1) Mod 9
                    If CurX = 0 Then
                        CurY += 1
                    End If
                Next
            Finally
                FileClose(1)
            End Try
            NeedSave = False
            FrameLoaded = True
            Loading = False
        Else
            Loading = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads a Solve checkpoint named Work plus fn plus .sud from the current directory. It
    ''' parses the file as LoadGrid does, but with no dialog and no Try. ClearGrid at the start
    ''' empties the undo and redo stacks, so rolling back to a checkpoint also drops the move
    ''' history. Digits are repainted and the control invalidated at the end.
    ''' </summary>
    Public Sub LoadWorkFile(ByVal fn As String)
        Dim ch As Char
        Dim pos As Integer
        Dim cellChar As Char
        Dim fileName As String
        fileName = "Work" & fn & ".sud"
        Loading = True
        ClearGrid()
        DrawGrid()
        FileOpen(1, fileName, OpenMode.Input)
        Dim line As String = LineInput(1)
        Dim col As Integer, row As Integer
        For row = 0 To 8
            For col = 0 To 8
                pos = row * 9 + col + 1
                cellChar = CChar(Mid(line, pos, 1))
                If cellChar = " " Then
                    Curnum = 0
                Else
                    Curnum = Val(cellChar)
                End If
                MyRows(row).cells(col).Answer = Curnum
            Next
        Next
        line = LineInput(1)
        For row = 0 To 8
            For col = 0 To 8
                pos = row * 9 + col + 1
                cellChar = CChar(Mid(line, pos, 1))
                If cellChar = " " Then
                    Curnum = 0
                Else
                    Curnum = Val(cellChar)
                End If
                CurX = col
                CurY = row
                GetGrid()
                PutInGrid(False)
            Next
        Next
        CurY = 0
        CurX = 0
        For row = 1 To 81
            line = LineInput(1)
            If InStr(line, "Y") <> 0 AndAlso MyRows(CurY).cells(CurX).Guess = 0 Then
                For col = 1 To 9
                    ch = CChar(Mid(line, col, 1))
                    MyRows(CurY).cells(CurX).Notes(col) = (ch = "Y")
                Next
                DrawNotesSq()
            End If
            CurX = (CurX + 1) Mod 9
            If CurX = 0 Then
                CurY += 1
            End If
        Next
        DrawNums()
        FileClose(1)
        NeedSave = False
        FrameLoaded = True
        Loading = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' True when some cell has exactly one candidate. Filled cells have no candidates, so this
    ''' finds empty cells with a single option; tally(r, c, 0) is the count and tally(r, c, 1) the
    ''' last candidate seen.
    ''' </summary>
    Private Function SomeSingles() As Boolean
        Dim tally(8, 8, 2) As Integer
        Dim col As Integer, row As Integer, n As Integer
        For row = 0 To 8
            For col = 0 To 8
                For n = 0 To 2
                    tally(row, col, n) = 0
                Next
            Next
        Next
        For row = 0 To 8
            For col = 0 To 8
                For n = 1 To 9
                    If MyRows(row).cells(col).Possible(n) Then
                        tally(row, col, 0) += 1
                        tally(row, col, 1) = n
                    End If
                Next
            Next
        Next
        For row = 0 To 8
            For col = 0 To 8
                If tally(row, col, 0) = 1 Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Places naked singles, cells with one candidate, until none remain. Each pass counts
    ''' candidates for all 81 cells first and then places, so a count can be stale by the time its
    ''' cell comes up. The first placement PutInGrid refuses ends the whole method, and a pass that
    ''' places nothing ends the loop. Placed cells are marked in Flash for Timer1.
    ''' </summary>
    Private Sub DoSingles()
        Dim placed As Integer
        Dim tally(8, 8, 2) As Integer
        Dim col As Integer, row As Integer, n As Integer
        Do While SomeSingles()
            For row = 0 To 8
                For col = 0 To 8
                    For n = 0 To 2
                        tally(row, col, n) = 0
                    Next
                Next
            Next
            placed = 0
            For row = 0 To 8
                For col = 0 To 8
                    For n = 1 To 9
                        If MyRows(row).cells(col).Possible(n) Then
                            tally(row, col, 0) += 1
                            tally(row, col, 1) = n
                        End If
                    Next
                Next
            Next
            For row = 0 To 8
                For col = 0 To 8
                    If tally(row, col, 0) = 1 Then
                        CurX = col
                        CurY = row
                        Curnum = tally(row, col, 1)
                        GetGrid()
                        If Not PutInGrid(False) Then
                            Exit Sub
                        End If
                        ClearSq()
                        placed += 1
                        PaintNum(Brushes.Black)
                        DrawNotes()
                        Flash(row, col) = True
                    End If
                Next
            Next
            If placed = 0 Then
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Runs one row-driven solving pass, after optional naked singles when s is True. For each row
    ''' it counts, per number, how many empty cells allow it and where the last one is, placing any
    ''' cell with a single candidate as it goes. A number then allowed in just one cell of the row
    ''' is placed there. DoPairs and DoRest follow. If the pass raised sqComplete, NeedSave is set
    ''' and Timer1 starts blinking the new digits.
    ''' </summary>
    Public Sub DoRows(ByVal s As Boolean)
        Dim count As Integer, lastNum As Integer, before As Integer
        Dim tally(9, 2) As Integer
        If Not FrameLoaded Then
            NoneLoaded()
            Exit Sub
        End If
        Solving = True
        before = sqComplete
        BackToBlack()
        If s Then
            DoSingles()
        End If
        ' A board that ValidGrid refuses after DoSingles stops the pass. Timer1 then starts only
        ' if a placement was made while Solving, which NeedFlash records.
        If Not ValidGrid() Then
            Timer1.Enabled = NeedFlash
            Exit Sub
        End If
        Dim col As Integer, row As Integer, n As Integer
        For row = 0 To 8
            For col = 0 To 9
                For n = 0 To 2
                    tally(col, n) = 0
                Next
            Next
            For col = 0 To 8
                If MyRows(row).cells(col).Guess = 0 Then
                    count = 0
                    For n = 1 To 9
                        If MyRows(row).cells(col).Possible(n) Then
                            count += 1
                            ' tally(n, 0) counts the row's empty cells allowing n, and tally(n, 2)
                            ' keeps the column of the last of them. Example: if 6 is allowed only
                            ' at column 5 of row 3, then tally(6, 0) = 1 and tally(6, 2) = 5, and
                            ' 6 is placed at (3, 5) below.
                            tally(n, 0) += 1
                            tally(n, 1) = n
                            tally(n, 2) = col
                            lastNum = n
                        End If
                    Next
                    If count = 1 Then
                        CurY = row
                        CurX = col
                        If lastNum > 0 Then
                            Curnum = lastNum
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(row, col) = True
                            Else
                                DrawNotes()
                                Timer1.Enabled = NeedFlash
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            Next
            ' These counts were taken before this row's naked singles were placed, so a number
            ' just placed can show up again with a count of 1. IsInRow in PutInGrid then refuses
            ' it, and only the notes are repainted.
            For n = 1 To 9
                If tally(n, 0) = 1 Then
                    CurY = row
                    CurX = tally(n, 2)
                    Curnum = tally(n, 1)
                    If Curnum > 0 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                            Timer1.Enabled = NeedFlash
                        End If
                    End If
                End If
            Next
        Next
        DoPairs()
        DoRest()
        If before < sqComplete Then
            NeedSave = True
            Timer1.Enabled = True
        End If
        Solving = False
    End Sub

    ''' <summary>
    ''' Column-driven counterpart of DoRows: per column, it places naked singles and numbers allowed
    ''' in only one cell of the column, then runs DoPairs and DoRest. Unlike DoRows, it does not
    ''' check ValidGrid after DoSingles, and it always sets NeedSave and starts Timer1.
    ''' </summary>
    Public Sub DoColumns(ByVal s As Boolean)
        Dim count As Integer, lastNum As Integer, before As Integer
        Dim tally(9, 2) As Integer
        If Not FrameLoaded Then
            NoneLoaded()
            Exit Sub
        End If
        BackToBlack()
        Solving = True
        before = sqComplete
        If s Then
            DoSingles()
        End If
        Dim col As Integer, row As Integer, n As Integer
        For col = 0 To 8
            For row = 0 To 9
                For n = 0 To 2
                    tally(row, n) = 0
                Next
            Next
            For row = 0 To 8
                If MyRows(row).cells(col).Guess = 0 Then
                    count = 0
                    For n = 1 To 9
                        If MyRows(row).cells(col).Possible(n) Then
                            count += 1
                            tally(n, 0) += 1
                            tally(n, 1) = n
                            ' Here tally(n, 2) holds the row of the last empty cell allowing n.
                            tally(n, 2) = row
                            lastNum = n
                        End If
                    Next
                    If count = 1 AndAlso lastNum > 0 Then
                        CurY = row
                        CurX = col
                        Curnum = lastNum
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(row, col) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                End If
            Next
            For n = 1 To 9
                If tally(n, 0) = 1 Then
                    CurY = tally(n, 2)
                    CurX = col
                    Curnum = tally(n, 1)
                    GetGrid()
                    If PutInGrid(False) Then
                        ClearSq()
                        PaintNum(Brushes.Black)
                        DrawNotes()
                        Flash(CurY, CurX) = True
                    Else
                        DrawNotes()
                    End If
                End If
            Next
        Next
        DoPairs()
        DoRest()
        NeedSave = True
        Timer1.Enabled = True
        Solving = False
    End Sub

    ''' <summary>
    ''' Naked pairs, box by box. When two cells of a box allow only v1 and v2, those two numbers
    ''' go there, so they are struck from the candidates and notes of the other empty cells of the
    ''' box. Nothing is placed or painted; DoRest runs next and ends in DrawNotes.
    ''' </summary>
    Private Sub DoPairs()
        Dim leftCol As Integer, topRow As Integer
        Dim g As Integer, v1 As Integer, v2 As Integer, col As Integer, row As Integer
        For g = 0 To 8
            ' FindPair reads the box from CurGrid rather than a parameter, so CurGrid is set
            ' before each search; it is left at 8 when the loop ends.
            CurGrid = g
            SetMyXY(g, leftCol, topRow)
            ' All 36 pairs with v1 below v2 are tried for each box.
            For v1 = 1 To 8
                For v2 = v1 + 1 To 9
                    If FindPair(v1, v2) Then
                        For row = topRow To topRow + 2
                            For col = leftCol To leftCol + 2
                                If MyRows(row).cells(col).Guess = 0 And Not (col = Find1.X And row = Find1.Y) And Not (col = Find2.X And row = Find2.Y) Then
                                    MyRows(row).cells(col).Possible(v1) = False
                                    MyRows(row).cells(col).Possible(v2) = False
                                    MyRows(row).cells(col).Notes(v1) = False
                                    MyRows(row).cells(col).Notes(v2) = False
                                End If
                            Next
                        Next
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Looks in box CurGrid for two cells whose candidates are just v1 and v2, and stores them in
    ''' Find1 and Find2. OnlyTwo caps a cell at two candidates, and since v1 and v2 are both
    ''' required, that means exactly those two. Filled cells do not match, because placing a number
    ''' clears all their candidates. Returns True only when both cells were found.
    ''' </summary>
    Public Function FindPair(ByVal v1 As Integer, ByVal v2 As Integer) As Boolean
        Dim found As Boolean
        Dim first As Boolean = False
        Find1.X = -1
        Find1.Y = -1
        Find2.X = -1
        Find2.Y = -1
        Dim leftCol As Integer, topRow As Integer
        Select Case CurGrid
            Case 0 : topRow = 0 : leftCol = 0
            Case 1 : topRow = 0 : leftCol = 3
            Case 2 : topRow = 0 : leftCol = 6
            Case 3 : topRow = 3 : leftCol = 0
            Case 4 : topRow = 3 : leftCol = 3
            Case 5 : topRow = 3 : leftCol = 6
            Case 6 : topRow = 6 : leftCol = 0
            Case 7 : topRow = 6 : leftCol = 3
            Case 8 : topRow = 6 : leftCol = 6
        End Select
        Dim col As Integer, row As Integer
        For row = topRow To topRow + 2
            For col = leftCol To leftCol + 2
                If MyRows(row).cells(col).Possible(v1) And MyRows(row).cells(col).Possible(v2) AndAlso OnlyTwo(row, col) Then
                    If Not first Then
                        first = True
                        Find1.X = col
                        Find1.Y = row
                    ElseIf MyRows(row).cells(col).Possible(v1) And MyRows(row).cells(col).Possible(v2) Then
                        Find2.X = col
                        Find2.Y = row
                        Exit For
                    End If
                End If
            Next
        Next
        If Not (Find1.X = -1) And Not (Find2.X = -1) Then
            found = True
        Else
            found = False
        End If
        Return found
    End Function

    ''' <summary>
    ''' True when the cell at row y, column x has at most two candidates, stopping at the third.
    ''' Zero or one also give True, which FindPair's own v1 and v2 test rules out.
    ''' </summary>
    Private Function OnlyTwo(ByVal y As Integer, ByVal x As Integer) As Boolean
        Dim count As Integer = 0
        Dim n As Integer
        For n = 1 To 9
            If MyRows(y).cells(x).Possible(n) Then
                count += 1
                If count > 2 Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' True when v is placed somewhere in box g. DoGrids uses it before asking FindInRows and
    ''' FindInCols where.
    ''' </summary>
    Public Function FoundInGrid(ByVal v As Integer, ByVal g As Integer) As Boolean
        Dim leftCol As Integer, topRow As Integer
        Dim found As Boolean = False
        Select Case g
            Case 0 : topRow = 0 : leftCol = 0
            Case 1 : topRow = 0 : leftCol = 3
            Case 2 : topRow = 0 : leftCol = 6
            Case 3 : topRow = 3 : leftCol = 0
            Case 4 : topRow = 3 : leftCol = 3
            Case 5 : topRow = 3 : leftCol = 6
            Case 6 : topRow = 6 : leftCol = 0
            Case 7 : topRow = 6 : leftCol = 3
            Case 8 : topRow = 6 : leftCol = 6
        End Select
        Dim col As Integer, row As Integer
        For row = topRow To topRow + 2
            For col = leftCol To leftCol + 2
                If MyRows(row).cells(col).Guess = v Then
                    found = True
                    Return found
                End If
            Next
        Next
        Return found
    End Function

    ''' <summary>
    ''' The broadest solving pass. Six band scans come first: for each band of three boxes across
    ''' and each stack of three boxes down, a number placed in two of the boxes must go in the
    ''' remaining row or column of the third box, and it is placed when exactly one cell there
    ''' allows it. Then come hidden singles per box, from MygCheck, and naked singles per box, from
    ''' cellCounts. DoPairs and DoRest finish, and Timer1 starts.
    ''' </summary>
    Public Sub DoGrids(ByVal s As Boolean)
        Dim count As Integer, box As Integer, lastNum As Integer
        Dim col1 As Integer, col2 As Integer, col3 As Integer
        Dim row1 As Integer, row2 As Integer, row3 As Integer
        Dim leftCol As Integer, topRow As Integer
        ' cellCounts(box, row, col, 0) counts a cell's candidates, and slot 1 keeps the last one.
        ' row and col are board coordinates, so each box uses only its own nine entries.
        Dim cellCounts(8, 8, 8, 2) As Integer
        If Not FrameLoaded Then
            NoneLoaded()
            Exit Sub
        End If
        BackToBlack()
        If s Then
            DoSingles()
        End If
        Solving = True
        Dim slot As Integer
        Dim num As Integer
        Dim pos As Integer, target As Integer
        Dim row As Integer, col As Integer, n As Integer

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 0) Then
                row1 = FindInRows(num, 0)
                col1 = FindInCols(num, 0)
            End If
            If FoundInGrid(num, 1) Then
                row2 = FindInRows(num, 1)
                col2 = FindInCols(num, 1)
            End If
            If FoundInGrid(num, 2) Then
                row3 = FindInRows(num, 2)
                col3 = FindInCols(num, 2)
            End If
            ' FindInRows and FindInCols give 1-based positions and 0 for absent. The three rows of
            ' the top band sum to 1 + 2 + 3 = 6, so the missing row is 6 minus the two known rows,
            ' less 1 for 0-based. Example: 4 in box 0 at row 0 (1) and in box 1 at row 2 (3) gives
            ' target 6 - 1 - 3 - 0 - 1 = 1, so 4 belongs in row 1 of box 2, columns 6 to 8.
            If row1 + row2 + row3 > 0 AndAlso (row1 = 0 Or row2 = 0 Or row3 = 0) Then
                target = 6 - row1 - row2 - row3 - 1
                If row1 > 0 And row2 > 0 And (col1 > 0 And col2 > 0) Then
                    box = 2
                    count = 0
                    lastNum = 0
                    ' Curnum, CurY and CurX follow the last allowing cell; placement happens only
                    ' when exactly one cell allowed the number.
                    For pos = 6 To 8
                        If MyRows(target).cells(pos).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurY = target
                            CurX = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                ElseIf row1 > 0 And row3 > 0 And (col1 > 0 And col3 > 0) Then
                    box = 1
                    count = 0
                    lastNum = 0
                    For pos = 3 To 5
                        If MyRows(target).cells(pos).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurY = target
                            CurX = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                ElseIf row2 > 0 And row3 > 0 And (col2 > 0 And col3 > 0) Then
                    box = 0
                    count = 0
                    lastNum = 0
                    For pos = 0 To 2
                        If MyRows(target).cells(pos).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurY = target
                            CurX = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                End If
            End If
        Next

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 3) Then
                row1 = FindInRows(num, 3)
                col1 = FindInCols(num, 3)
            End If
            If FoundInGrid(num, 4) Then
                row2 = FindInRows(num, 4)
                col2 = FindInCols(num, 4)
            End If
            If FoundInGrid(num, 5) Then
                row3 = FindInRows(num, 5)
                col3 = FindInCols(num, 5)
            End If
            If row1 + row2 + row3 > 0 Then
                ' The middle band's rows are 4, 5 and 6 in 1-based form, summing to 15; the bottom
                ' band's rows sum to 24.
                target = 15 - row1 - row2 - row3 - 1
                If row1 = 0 Or row2 = 0 Or row3 = 0 Then
                    If row1 > 0 And row2 > 0 And (col1 > 0 And col2 > 0) Then
                        box = 5
                        count = 0
                        lastNum = 0
                        For pos = 6 To 8
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurY = target
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row1 > 0 And row3 > 0 And (col1 > 0 And col3 > 0) Then
                        box = 4
                        count = 0
                        lastNum = 0
                        For pos = 3 To 5
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurY = target
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row2 > 0 And row3 > 0 And (col2 > 0 And col3 > 0) Then
                        box = 3
                        count = 0
                        lastNum = 0
                        For pos = 0 To 2
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurY = target
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    End If
                End If
            End If
        Next

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 6) Then
                row1 = FindInRows(num, 6)
                col1 = FindInCols(num, 6)
            End If
            If FoundInGrid(num, 7) Then
                row2 = FindInRows(num, 7)
                col2 = FindInCols(num, 7)
            End If
            If FoundInGrid(num, 8) Then
                row3 = FindInRows(num, 8)
                col3 = FindInCols(num, 8)
            End If
            If row1 + row2 + row3 > 0 Then
                target = 24 - row1 - row2 - row3 - 1
                If row1 = 0 Or row2 = 0 Or row3 = 0 Then
                    If row1 > 0 And row2 > 0 And (col1 > 0 And col2 > 0) Then
                        box = 8
                        count = 0
                        lastNum = 0
                        Curnum = num
                        For pos = 6 To 8
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                CurY = target
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row1 > 0 And row3 > 0 And (col1 > 0 And col3 > 0) Then
                        box = 7
                        count = 0
                        lastNum = 0
                        For pos = 3 To 5
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurY = target
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row2 > 0 And row3 > 0 And (col2 > 0 And col3 > 0) Then
                        box = 6
                        count = 0
                        lastNum = 0
                        For pos = 0 To 2
                            If MyRows(target).cells(pos).Possible(num) Then
                                count += 1
                                lastNum = num
                                CurY = target
                                Curnum = num
                                CurX = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    End If
                End If
            End If
        Next

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 0) Then
                row1 = FindInRows(num, 0)
                col1 = FindInCols(num, 0)
            End If
            If FoundInGrid(num, 3) Then
                row2 = FindInRows(num, 3)
                col2 = FindInCols(num, 3)
            End If
            If FoundInGrid(num, 6) Then
                row3 = FindInRows(num, 6)
                col3 = FindInCols(num, 6)
            End If
            If row1 + row2 + row3 > 0 Then
                ' Stacks use the same sums on columns: in 1-based form, columns 0 to 2 sum to 6, 3
                ' to 5 to 15, and 6 to 8 to 24, and the scan runs down the target column of the
                ' missing box. Example: 9 in box 0 at column 2 (3) and in box 3 at column 0 (1)
                ' gives 6 - 3 - 1 - 0 - 1 = 1, so column 1, rows 6 to 8.
                target = 6 - col1 - col2 - col3 - 1
                If row1 = 0 Or row2 = 0 Or row3 = 0 Then
                    If row1 > 0 And row2 > 0 And (col1 > 0 And col2 > 0) Then
                        box = 6
                        count = 0
                        lastNum = 0
                        For pos = 6 To 8
                            If MyRows(pos).cells(target).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurX = target
                                CurY = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row1 > 0 And row3 > 0 And (col1 > 0 And col3 > 0) Then
                        box = 3
                        count = 0
                        lastNum = 0
                        For pos = 3 To 5
                            If MyRows(pos).cells(target).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurX = target
                                CurY = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    ElseIf row2 > 0 And row3 > 0 And (col2 > 0 And col3 > 0) Then
                        box = 0
                        count = 0
                        lastNum = 0
                        For pos = 0 To 2
                            If MyRows(pos).cells(target).Possible(num) Then
                                count += 1
                                lastNum = num
                                Curnum = num
                                CurX = target
                                CurY = pos
                            End If
                        Next
                        If count = 1 Then
                            GetGrid()
                            If PutInGrid(False) Then
                                ClearSq()
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                Flash(CurY, CurX) = True
                            Else
                                DrawNotes()
                            End If
                        End If
                    End If
                End If
            End If
        Next

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 1) Then
                row1 = FindInRows(num, 1)
                col1 = FindInCols(num, 1)
            End If
            If FoundInGrid(num, 4) Then
                row2 = FindInRows(num, 4)
                col2 = FindInCols(num, 4)
            End If
            If FoundInGrid(num, 7) Then
                row3 = FindInRows(num, 7)
                col3 = FindInCols(num, 7)
            End If
            If row1 + row2 + row3 > 0 AndAlso (row1 = 0 Or row2 = 0 Or row3 = 0) Then
                target = 15 - col1 - col2 - col3 - 1
                If row1 > 0 And row2 > 0 And (col1 > 0 And col2 > 0) Then
                    box = 7
                    count = 0
                    lastNum = 0
                    For pos = 6 To 8
                        If MyRows(pos).cells(target).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurX = target
                            CurY = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                ElseIf row1 > 0 And row3 > 0 And (col1 > 0 And col3 > 0) Then
                    box = 4
                    count = 0
                    lastNum = 0
                    For pos = 3 To 5
                        If MyRows(pos).cells(target).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurX = target
                            CurY = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                ElseIf row2 > 0 And row3 > 0 And (col2 > 0 And col3 > 0) Then
                    box = 1
                    count = 0
                    lastNum = 0
                    For pos = 0 To 2
                        If MyRows(pos).cells(target).Possible(num) Then
                            count += 1
                            lastNum = num
                            Curnum = num
                            CurX = target
                            CurY = pos
                        End If
                    Next
                    If count = 1 Then
                        GetGrid()
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        End If
                    End If
                End If
            End If
        Next

        For num = 1 To 9
            row1 = 0
            row2 = 0
            row3 = 0
            col1 = 0
            col2 = 0
            col3 = 0
            If FoundInGrid(num, 2) Then
                row1 = FindInRows(num, 2)
                col1 = FindInCols(num, 2)
            End If
            If FoundInGrid(num, 5) Then
                row2 = FindInRows(num, 5)
                col2 = FindInCols(num, 5)
            End If
            If FoundInGrid(num, 8) Then
                row3 = FindInRows(num, 8)
                col3 = FindInCols(num, 8)
            End If
            If row1 + row2 + row3 > 0 AndAlso (row1 = 0 Or row2 = 0 Or row3 = 0) Then
                target = 24 - col1 - col2 - col3 - 1
                ' When only one box of this stack holds the number, the value is above 10. Only
                ' the two-box case, which gives 6 to 8, passes this test.
                If target < 10 Then
                    If row1 = 0 Or row2 = 0 Or row3 = 0 Then
                        If row1 > 0 And row2 > 0 Then
                            box = 8
                            count = 0
                            lastNum = 0
                            For pos = 6 To 8
                                If MyRows(pos).cells(target).Possible(num) Then
                                    count += 1
                                    lastNum = num
                                    Curnum = num
                                    CurX = target
                                    CurY = pos
                                End If
                            Next
                            If count = 1 Then
                                GetGrid()
                                If PutInGrid(False) Then
                                    ClearSq()
                                    PaintNum(Brushes.Black)
                                    DrawNotes()
                                    Flash(CurY, CurX) = True
                                End If
                            End If
                        ElseIf row1 > 0 And row3 > 0 Then
                            box = 5
                            count = 0
                            lastNum = 0
                            For pos = 3 To 5
                                If MyRows(pos).cells(target).Possible(num) Then
                                    count += 1
                                    lastNum = num
                                    Curnum = num
                                    CurX = target
                                    CurY = pos
                                End If
                            Next
                            If count = 1 Then
                                GetGrid()
                                If PutInGrid(False) Then
                                    ClearSq()
                                    PaintNum(Brushes.Black)
                                    DrawNotes()
                                    Flash(CurY, CurX) = True
                                Else
                                    DrawNotes()
                                End If
                            End If
                        ElseIf row2 > 0 And row3 > 0 Then
                            box = 2
                            count = 0
                            lastNum = 0
                            For pos = 0 To 2
                                If MyRows(pos).cells(target).Possible(num) Then
                                    count += 1
                                    lastNum = num
                                    Curnum = num
                                    CurX = target
                                    CurY = pos
                                End If
                            Next
                            If count = 1 Then
                                GetGrid()
                                If PutInGrid(False) Then
                                    ClearSq()
                                    PaintNum(Brushes.Black)
                                    DrawNotes()
                                    Flash(CurY, CurX) = True
                                Else
                                    DrawNotes()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Hidden singles per box: MygCheck(box).gVals(n) counts the empty cells of the box that
        ' allow n and keeps the last one's position. A count of 1 means n has one home in the box.
        For box = 0 To 8
            ReDim MygCheck(box).gVals(9)
            For n = 1 To 9
                MygCheck(box).gVals(n).gVal = 0
                MygCheck(box).gVals(n).ct = 0
                MygCheck(box).gVals(n).gX = -1
                MygCheck(box).gVals(n).gY = -1
            Next
        Next
        For box = 0 To 8
            SetMyXY(box, leftCol, topRow)
            For row = topRow To topRow + 2
                For col = leftCol To leftCol + 2
                    If MyRows(row).cells(col).Guess = 0 Then
                        For n = 1 To 9
                            If MyRows(row).cells(col).Possible(n) Then
                                MygCheck(box).gVals(n).ct += 1
                                MygCheck(box).gVals(n).gVal = n
                                MygCheck(box).gVals(n).gX = col
                                MygCheck(box).gVals(n).gY = row
                            End If
                        Next
                    End If
                Next
            Next
        Next
        For box = 0 To 8
            SetMyXY(box, leftCol, topRow)
            For row = topRow To topRow + 2
                For col = leftCol To leftCol + 2
                    If MyRows(row).cells(col).Guess = 0 Then
                        For n = 1 To 9
                            ' The number loop sits inside the cell loop, so each empty cell of the
                            ' box retries every count-1 number. A success sets the count to 0 so
                            ' the number is not placed twice, while a refused one is tried again
                            ' for each later empty cell. CurGrid is set directly, since the cell
                            ' lies in this box.
                            If MygCheck(box).gVals(n).ct = 1 Then
                                Curnum = n
                                CurY = MygCheck(box).gVals(n).gY
                                CurX = MygCheck(box).gVals(n).gX
                                CurGrid = box
                                If PutInGrid(False) Then
                                    ClearSq()
                                    PaintNum(Brushes.Black)
                                    DrawNotes()
                                    Flash(CurY, CurX) = True
                                    MygCheck(box).gVals(n).ct = 0
                                Else
                                    DrawNotes()
                                End If
                            End If
                        Next
                    End If
                Next
            Next
        Next
        For box = 0 To 8
            For row = 0 To 8
                For col = 0 To 8
                    For slot = 0 To 2
                        cellCounts(box, row, col, slot) = 0
                    Next
                Next
            Next
        Next
        For box = 0 To 8
            SetMyXY(box, leftCol, topRow)
            For row = topRow To topRow + 2
                For col = leftCol To leftCol + 2
                    If MyRows(row).cells(col).Guess = 0 Then
                        For n = 1 To 9
                            If MyRows(row).cells(col).Possible(n) Then
                                cellCounts(box, row, col, 0) += 1
                                cellCounts(box, row, col, 1) = n
                            End If
                        Next
                    End If
                Next
            Next
        Next
        For box = 0 To 8
            SetMyXY(box, leftCol, topRow)
            For row = topRow To topRow + 2
                For col = leftCol To leftCol + 2
                    ' Naked singles of the box: a cell left with one candidate takes it, using
                    ' counts taken before the hidden-single step above.
                    If cellCounts(box, row, col, 0) = 1 Then
                        Curnum = cellCounts(box, row, col, 1)
                        CurY = row
                        CurX = col
                        CurGrid = box
                        If PutInGrid(False) Then
                            ClearSq()
                            PaintNum(Brushes.Black)
                            DrawNotes()
                            Flash(CurY, CurX) = True
                        Else
                            DrawNotes()
                        End If
                    End If
                Next
            Next
        Next
        DoPairs()
        DoRest()
        Timer1.Enabled = True
        Solving = False
    End Sub

    ''' <summary>
    ''' Builds a new puzzle from the external generator. It runs dgen.exe, waits for it to finish
    ''' with its output in work.txt, and reads that back: a rating line, the puzzle grid and its
    ''' solution grid.
    ''' </summary>
    Public Sub CreateGrid()
        Dim skipLines As Integer
        DrawGrid()
        ClearGrid()
        DrawGrid()
        Puzzles = 5
        ' Severity picks the accepted rating range and the puzzle count; Moderate, for example,
        ' accepts ratings 26 to 30 from 10 puzzles. Random keeps the count of 5 set above and
        ' draws DiffMax as CInt(9 * Rnd() + 23), so 23 to 32, with DiffMin 18.
        Select Case Severity
            Case Difficulty.Easy
                DiffMax = 32
                DiffMin = 31
                Puzzles = 20
            Case Difficulty.Moderate
                DiffMax = 30
                DiffMin = 26
                Puzzles = 10
            Case Difficulty.Hard
                DiffMax = 25
                DiffMin = 24
                Puzzles = 3
            Case Difficulty.Fiendish
                DiffMax = 23
                DiffMin = 18
                Puzzles = 1
            Case Difficulty.Random
                DiffMax = CInt(9 * Rnd() + 23)
                DiffMin = 18
        End Select
        Dim part As String
        Dim count As Integer
        Dim workFile As String
        Dim found As Boolean
        Dim line As String
        Dim highest As Integer
        Dim n As Integer
        Dim pos As Integer = 0
        count = 0
        ' work.txt is a relative path, so the current directory is set to the application folder
        ' first.
        ChDir(My.Application.Info.DirectoryPath)
        workFile = "work.txt"
        ' dgen.exe in the application folder gets the puzzle count and DiffMax; its output becomes
        ' work.txt. Str puts a space before each positive number. Start waits for it to end.
        Dim gen As New Process
        gen.StartInfo.FileName = IO.Path.Combine(My.Application.Info.DirectoryPath, "dgen.exe")
        gen.StartInfo.Arguments = Str(Puzzles) & " " & Str(DiffMax)
        gen.StartInfo.UseShellExecute = False
        gen.StartInfo.RedirectStandardOutput = True
        gen.StartInfo.CreateNoWindow = True
        gen.Start()
        ' All of standard output is read before WaitForExit, so the generator cannot stall on a
        ' full output pipe while this thread waits.
        IO.File.WriteAllText(workFile, gen.StandardOutput.ReadToEnd())
        gen.WaitForExit()
        If gen.ExitCode = 0 Then
            FileOpen(1, workFile, OpenMode.Input)
            ' The first two lines are skipped, and the third carries the first puzzle's rating in
            ' characters 11 and 12. If that rating is in range, this puzzle is used without any
            ' search.
            LineInput(1)
            LineInput(1)
            line = LineInput(1)
            highest = 0
            part = Mid(line, 11, 2)
            If Val(part) < DiffMin Or Val(part) > DiffMax Then
                found = False
                ' Otherwise, each following line that starts with grid is a candidate header whose
                ' rating is the two characters after its first (. A rating in range is accepted; a
                ' rating equal to Puzzles rewinds the file and reads back to that same header.
                Do
                    line = LineInput(1)
                    Do While Not line.StartsWith("grid") And Not EOF(1)
                        line = LineInput(1)
                    Loop
                    If EOF(1) Then
                        ' skipLines is 0 here, so reaching the end of the file without an accepted
                        ' header shows the error and returns, and the rewinds below skip no lines.
                        If skipLines > 0 Then
                            FileClose(1)
                            FileOpen(1, workFile, OpenMode.Input)
                            For n = 1 To skipLines
                                LineInput(1)
                            Next
                            found = True
                        Else
                            MsgBox("Problem with grid file please try again", MsgBoxStyle.Critical, Title)
                            FileClose(1)
                            Exit Sub
                        End If
                    End If
                    n = 1
                    part = Mid(line, n, 1)
                    Do While part <> "("
                        n += 1
                        part = Mid(line, n, 1)
                    Loop
                    part = Mid(line, n + 1, 2)
                    If Val(part) >= DiffMin And Val(part) <= DiffMax Then
                        found = True
                    Else
                        If Val(part) > highest Then
                            highest = CInt(Val(part))
                        End If
                        If Val(part) = Puzzles Then
                            FileClose(1)
                            FileOpen(1, workFile, OpenMode.Input)
                            For n = 1 To skipLines
                                LineInput(1)
                            Next
                            ' Read on to this grid's header: its puzzle is the one taken.
                            Do While LineInput(1) <> line
                            Loop
                            found = True
                        End If
                    End If
                Loop Until found
            End If
            If Severity = Difficulty.Easy Then
                part = "Easy"
            ElseIf Severity = Difficulty.Moderate Then
                part = "Moderate"
            ElseIf Severity = Difficulty.Hard Then
                part = "Hard"
            ElseIf Severity = Difficulty.Fiendish Then
                part = "Fiendish"
            Else
                part = "Random"
            End If
            Title = " - " & part & " - " & Mid(line, 11, 2)
            CurX = 0
            CurY = 0
            count = 0
            Loading = True
            line = LineInput(1)
            For n = 1 To 11
                CurX = 0
                Select Case n
                    Case 1, 2, 3
                        CurY = n - 1
                    Case 5, 6, 7
                        CurY = n - 2
                    Case 9, 10, 11
                        CurY = n - 3
                End Select
                Select Case n
                    Case 1, 2, 3, 5, 6, 7, 9, 10, 11
                        For pos = 1 To Len(line)
                            part = Mid(line, pos, 1)
                            Select Case part
                                Case "."
                                    count += 1
                                    CurX += 1
                                Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                                    count += 1
                                    GetGrid()
                                    Curnum = CInt(Val(part))
                                    ' Givens go through PutInGrid so candidates shrink as the
                                    ' puzzle is built; Loading keeps them off the undo stack.
                                    PutInGrid(False)
                                    PaintNum(Brushes.Black)
                                    DrawNotes()
                                    CurX += 1
                            End Select
                        Next
                End Select
                If n < 11 Then
                    line = LineInput(1)
                End If
            Next
            Loading = False
            ' Two lines between the blocks are passed over. The third read is the first line of
            ' the solution block, which is parsed the same way into Answer through PutInAnswers.
            line = LineInput(1)
            line = LineInput(1)
            line = LineInput(1)
            For n = 1 To 11
                Select Case n
                    Case 1, 2, 3
                        CurY = n - 1
                    Case 5, 6, 7
                        CurY = n - 2
                    Case 9, 10, 11
                        CurY = n - 3
                End Select
                CurX = 0
                Select Case n
                    Case 1, 2, 3, 5, 6, 7, 9, 10, 11
                        For pos = 1 To Len(line)
                            part = Mid(line, pos, 1)
                            Select Case part
                                Case "."
                                    count += 1
                                    CurX += 1
                                Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                                    count += 1
                                    GetGrid()
                                    Curnum = CInt(Val(part))
                                    PutInAnswers()
                                    CurX += 1
                            End Select
                        Next
                End Select
                If n < 11 Then
                    line = LineInput(1)
                End If
            Next
            FileClose(1)
        Else
            MsgBox("Invalid puzzle generated - Please try again", MsgBoxStyle.Critical, Title)
        End If
        Creating = False
        NeedSave = True
        FrameLoaded = True
    End Sub

    ''' <summary>
    ''' Reads the puzzle again from the existing work.txt with the same parsing as CreateGrid,
    ''' without running the generator or clearing the board. Title is set as CreateGrid sets it.
    ''' </summary>
    Public Sub ReStartGrid()
        Dim skipLines As Integer
        ' Relies on the current directory being the application folder, and on DiffMin, DiffMax,
        ' Puzzles and Severity as the last CreateGrid left them.
        ChDir(My.Application.Info.DirectoryPath)
        Dim part As String
        Dim count As Integer
        Dim workFile As String = "work.txt"
        Dim found As Boolean
        FileOpen(1, workFile, OpenMode.Input)
        LineInput(1)
        LineInput(1)
        Dim line As String = LineInput(1)
        Dim highest As Integer = 0
        part = Mid(line, 11, 2)
        Dim n As Integer, pos As Integer
        If Val(part) < DiffMin Or Val(part) > DiffMax Then
            found = False
            Do
                line = LineInput(1)
                Do While Not line.StartsWith("grid") And Not EOF(1)
                    line = LineInput(1)
                Loop
                If EOF(1) Then
                    If skipLines > 0 Then
                        FileClose(1)
                        FileOpen(1, workFile, OpenMode.Input)
                        For n = 1 To skipLines
                            LineInput(1)
                        Next
                        found = True
                    Else
                        MsgBox("Problem with grid file please try again", MsgBoxStyle.Critical, Title)
                        FileClose(1)
                        Exit Sub
                    End If
                End If
                n = 1
                part = Mid(line, n, 1)
                Do While part <> "("
                    n += 1
                    part = Mid(line, n, 1)
                Loop
                part = Mid(line, n + 1, 2)
                If Val(part) >= DiffMin And Val(part) <= DiffMax Then
                    found = True
                Else
                    If Val(part) > highest Then
                        highest = CInt(Val(part))
                    End If
                    If Val(part) = Puzzles Then
                        FileClose(1)
                        FileOpen(1, workFile, OpenMode.Input)
                        For n = 1 To skipLines
                            LineInput(1)
                        Next
                        ' Read on to this grid's header: its puzzle is the one taken.
                        Do While LineInput(1) <> line
                        Loop
                        found = True
                    End If
                End If
            Loop Until found
        End If
        If Severity = Difficulty.Easy Then
            part = "Easy"
        ElseIf Severity = Difficulty.Moderate Then
            part = "Moderate"
        ElseIf Severity = Difficulty.Hard Then
            part = "Hard"
        ElseIf Severity = Difficulty.Fiendish Then
            part = "Fiendish"
        Else
            part = "Random"
        End If
        Title = " - " & part & " - " & Mid(line, 11, 2)
        CurX = 0
        CurY = 0
        count = 0
        Loading = True
        line = LineInput(1)
        For n = 1 To 11
            CurX = 0
            Select Case n
                Case 1, 2, 3
                    CurY = n - 1
                Case 5, 6, 7
                    CurY = n - 2
                Case 9, 10, 11
                    CurY = n - 3
            End Select
            Select Case n
                Case 1, 2, 3, 5, 6, 7, 9, 10, 11
                    For pos = 1 To Len(line)
                        part = Mid(line, pos, 1)
                        Select Case part
                            Case "."
                                count += 1
                                CurX += 1
                            Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                                count += 1
                                GetGrid()
                                Curnum = CInt(Val(part))
                                PutInGrid(False)
                                PaintNum(Brushes.Black)
                                DrawNotes()
                                CurX += 1
                        End Select
                    Next
            End Select
            If n < 11 Then
                line = LineInput(1)
            End If
        Next
        Loading = False
        line = LineInput(1)
        line = LineInput(1)
        line = LineInput(1)
        For n = 1 To 11
            Select Case n
                Case 1, 2, 3
                    CurY = n - 1
                Case 5, 6, 7
                    CurY = n - 2
                Case 9, 10, 11
                    CurY = n - 3
            End Select
            CurX = 0
            Select Case n
                Case 1, 2, 3, 5, 6, 7, 9, 10, 11
                    For pos = 1 To Len(line)
                        part = Mid(line, pos, 1)
                        Select Case part
                            Case "."
                                count += 1
                                CurX += 1
                            Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                                count += 1
                                GetGrid()
                                Curnum = CInt(Val(part))
                                PutInAnswers()
                                CurX += 1
                        End Select
                    Next
            End Select
            If n < 11 Then
                line = LineInput(1)
            End If
        Next
        FileClose(1)
        Creating = False
        FrameLoaded = True
    End Sub

    ''' <summary>
    ''' Board row of the first cell in box g that holds v, plus 1, so that 0 can mean absent; for
    ''' example, v placed at row 4 of box 4 returns 5. DoGrids sums these to find a band's missing
    ''' row.
    ''' </summary>
    Public Function FindInRows(ByVal v As Integer, ByVal g As Integer) As Integer
        Dim leftCol As Integer, topRow As Integer
        Select Case g
            Case 0 : topRow = 0 : leftCol = 0
            Case 1 : topRow = 0 : leftCol = 3
            Case 2 : topRow = 0 : leftCol = 6
            Case 3 : topRow = 3 : leftCol = 0
            Case 4 : topRow = 3 : leftCol = 3
            Case 5 : topRow = 3 : leftCol = 6
            Case 6 : topRow = 6 : leftCol = 0
            Case 7 : topRow = 6 : leftCol = 3
            Case 8 : topRow = 6 : leftCol = 6
        End Select
        Dim col As Integer, row As Integer
        For row = topRow To topRow + 2
            For col = leftCol To leftCol + 2
                If MyRows(row).cells(col).Guess = v Then
                    Return row + 1
                End If
            Next
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Column counterpart, also 1-based: column 7 returns 8.
    ''' </summary>
    Public Function FindInCols(ByVal v As Integer, ByVal g As Integer) As Integer
        Dim leftCol As Integer, topRow As Integer
        Select Case g
            Case 0 : topRow = 0 : leftCol = 0
            Case 1 : topRow = 0 : leftCol = 3
            Case 2 : topRow = 0 : leftCol = 6
            Case 3 : topRow = 3 : leftCol = 0
            Case 4 : topRow = 3 : leftCol = 3
            Case 5 : topRow = 3 : leftCol = 6
            Case 6 : topRow = 6 : leftCol = 0
            Case 7 : topRow = 6 : leftCol = 3
            Case 8 : topRow = 6 : leftCol = 6
        End Select
        Dim col As Integer, row As Integer
        For row = topRow To topRow + 2
            For col = leftCol To leftCol + 2
                If MyRows(row).cells(col).Guess = v Then
                    Return col + 1
                End If
            Next
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Moves the cursor to row y, column x inside box g and sets CurGrid to g. Example: g = 5, y =
    ''' 1, x = 2 gives CurY 4 and CurX 8.
    ''' </summary>
    Public Sub GetColG(ByVal g As Integer, ByVal y As Integer, ByVal x As Integer)
        Select Case g
            Case 0
                CurY = y
                CurX = x
            Case 1
                CurY = y
                CurX = x + 3
            Case 2
                CurY = y
                CurX = x + 6
            Case 3
                CurY = y + 3
                CurX = x
            Case 4
                CurY = y + 3
                CurX = x + 3
            Case 5
                CurY = y + 3
                CurX = x + 6
            Case 6
                CurY = y + 6
                CurX = x
            Case 7
                CurY = y + 6
                CurX = x + 3
            Case 8
                CurY = y + 6
                CurX = x + 6
        End Select
        CurGrid = g
    End Sub

    ''' <summary>
    ''' Board row for row y of box g. Example: g = 7, y = 1 gives 6 + 1 = 7.
    ''' </summary>
    Public Function GetCurRow(ByVal g As Integer, ByVal y As Integer) As Integer
        Dim row As Integer
        Select Case g
            Case 0, 1, 2
                row = 0
            Case 3, 4, 5
                row = 3
            Case 6, 7, 8
                row = 6
        End Select
        row = row + y
        Return row
    End Function

    ''' <summary>
    ''' Board column for column x of box g. Example: g = 7, x = 2 gives 3 + 2 = 5.
    ''' </summary>
    Public Function GetCurCol(ByVal g As Integer, ByVal x As Integer) As Integer
        Dim col As Integer
        Select Case g
            Case 0, 3, 6
                col = 0
            Case 1, 4, 7
                col = 3
            Case 2, 5, 8
                col = 6
        End Select
        col = col + x
        Return col
    End Function

    ''' <summary>
    ''' True when v is placed in row r. With InCol and InGrid, it lets DoErase test any row, column
    ''' or box without moving the cursor.
    ''' </summary>
    Public Function InRow(ByVal v As Integer, ByVal r As Integer) As Boolean
        Dim col As Integer
        For col = 0 To 8
            If MyRows(r).cells(col).Guess = v Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function InCol(ByVal v As Integer, ByVal c As Integer) As Boolean
        Dim row As Integer
        For row = 0 To 8
            If MyRows(row).cells(c).Guess = v Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function InGrid(ByVal v As Integer, ByVal g As Integer) As Boolean
        Dim leftCol As Integer, topRow As Integer
        Select Case g
            Case 0 : topRow = 0 : leftCol = 0
            Case 1 : topRow = 0 : leftCol = 3
            Case 2 : topRow = 0 : leftCol = 6
            Case 3 : topRow = 3 : leftCol = 0
            Case 4 : topRow = 3 : leftCol = 3
            Case 5 : topRow = 3 : leftCol = 6
            Case 6 : topRow = 6 : leftCol = 0
            Case 7 : topRow = 6 : leftCol = 3
            Case 8 : topRow = 6 : leftCol = 6
        End Select
        Dim col As Integer, row As Integer
        For row = topRow To topRow + 2
            For col = leftCol To leftCol + 2
                If MyRows(row).cells(col).Guess = v Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' True when the cell at row y, column x is empty.
    ''' </summary>
    Public Function IsAHole(ByVal g As Integer, ByVal y As Integer, ByVal x As Integer) As Boolean
        Dim hole As Boolean
        If MyRows(y).cells(x).Guess = 0 Then
            hole = True
        Else
            hole = False
        End If
        Return hole
    End Function

    ''' <summary>
    ''' Checks that each row and each column has every number 1 to 9 either placed or allowed in one
    ''' of its empty cells, and that no empty cell is left without candidates. It returns False at
    ''' the first failure, and True without checking while Loading is set. Example: a row where 3 is
    ''' placed nowhere and allowed in none of the empty cells fails.
    ''' </summary>
    Public Function ValidGrid() As Boolean
        Dim count As Integer
        Dim seen(9) As Boolean
        Dim valid As Boolean
        If Loading Then
            valid = True
        Else
            Dim col As Integer, row As Integer, n As Integer
            For row = 0 To MaxNum - 1
                For n = 1 To 9
                    seen(n) = False
                Next
                For col = 0 To MaxNum - 1
                    If MyRows(row).cells(col).Guess > 0 Then
                        count = 0
                        ' A placed digit marks its own number as seen; an empty cell marks all its
                        ' candidates.
                        seen(MyRows(row).cells(col).Guess) = True
                    Else
                        For n = 1 To 9
                            If MyRows(row).cells(col).Possible(n) Then
                                seen(n) = True
                                count += 1
                            End If
                        Next
                    End If
                Next
                For n = 1 To 9
                    If Not seen(n) Then
                        Return False
                    End If
                Next
            Next
            For col = 0 To MaxNum - 1
                For n = 1 To 9
                    seen(n) = False
                Next
                For row = 0 To MaxNum - 1
                    If MyRows(row).cells(col).Guess > 0 Then
                        count = 0
                        seen(MyRows(row).cells(col).Guess) = True
                    Else
                        For n = 1 To 9
                            If MyRows(row).cells(col).Possible(n) Then
                                seen(n) = True
                                count += 1
                            End If
                        Next
                    End If
                Next
                For n = 1 To 9
                    If Not seen(n) Then
                        Return False
                    End If
                Next
            Next
            For row = 0 To MaxNum - 1
                For col = 0 To MaxNum - 1
                    count = 0
                    If MyRows(row).cells(col).Guess = 0 Then
                        For n = 1 To 9
                            If MyRows(row).cells(col).Possible(n) Then
                                count += 1
                            End If
                        Next
                        If count = 0 Then
                            Return False
                        End If
                    End If
                Next
            Next
            valid = True
        End If
        Return valid
    End Function

    Public Sub NoneLoaded()
        DoMess(4)
    End Sub

    ''' <summary>
    ''' Pushes a record of number v at row r, column c with kind p. PutInGrid passes 1 and DoErase
    ''' passes 0, and DoUndo and DoRedo choose the reverse action from it.
    ''' </summary>
    Public Sub SetUndo(ByVal v As Integer, ByVal r As Integer, ByVal c As Integer, ByVal p As Integer)
        CurUndo.Value = v
        CurUndo.myrow = r
        CurUndo.mycol = c
        CurUndo.PValue = p
        MyUStack.Push(CurUndo)
    End Sub

    ''' <summary>
    ''' Pops the last record onto the redo stack and reverses it. An erase is undone by placing the
    ''' number again and a placement by erasing it, neither with a new undo record.
    ''' </summary>
    Public Sub DoUndo()
        BackToBlack()
        If MyUStack.Count = 0 Then
            DoMess(17)
            Exit Sub
        End If
        NeedSave = True
        CurUndo = MyUStack.Pop()
        MyRStack.Push(CurUndo)
        CurX = CurUndo.mycol
        CurY = CurUndo.myrow
        Curnum = CurUndo.Value
        ' GetGrid sets CurGrid for the cell, which both PutInGrid and DoErase read.
        GetGrid()
        If CurUndo.PValue = 0 Then
            ClearSq()
            ' Loading lets the restored number bypass ValidGrid; the duplicate checks still apply.
            Loading = True
            PutInGrid(False)
            Loading = False
            PaintNum(Brushes.Black)
            DrawNotes()
        Else
            DoErase(False)
        End If
    End Sub

    ''' <summary>
    ''' Redoes the last undone record: its number is placed again, or erased again for an erase.
    ''' PutInGrid or DoErase puts the record back on the undo stack.
    ''' </summary>
    Public Sub DoRedo()
        If MyRStack.Count = 0 Then
            DoMess(18)
            Exit Sub
        End If
        CurUndo = MyRStack.Pop()
        CurX = CurUndo.mycol
        CurY = CurUndo.myrow
        Curnum = CurUndo.Value
        GetGrid()
        ' A redone placement goes through PutInGrid with Loading off, so ValidGrid and the
        ' duplicate checks apply again and can refuse it.
        If CurUndo.PValue = 0 Then
            DoErase(True)
        Else
            ClearSq()
            PutInGrid(False)
            PaintNum(Brushes.Black)
            DrawNotes()
        End If
    End Sub

    ''' <summary>
    ''' Box number for a 1-based row and column, itself 1-based; DoErase subtracts 1. Example: r =
    ''' 5, c = 8 gives 6, which is box 5 in 0-based form. Other inputs return 0.
    ''' </summary>
    Public Function GetSmallGrid(ByVal r As Integer, ByVal c As Integer) As Integer
        Dim grid As Integer
        Select Case r
            Case 1, 2, 3
                Select Case c
                    Case 1, 2, 3
                        grid = 1
                    Case 4, 5, 6
                        grid = 2
                    Case 7, 8, 9
                        grid = 3
                End Select
            Case 4, 5, 6
                Select Case c
                    Case 1, 2, 3
                        grid = 4
                    Case 4, 5, 6
                        grid = 5
                    Case 7, 8, 9
                        grid = 6
                End Select
            Case 7, 8, 9
                Select Case c
                    Case 1, 2, 3
                        grid = 7
                    Case 4, 5, 6
                        grid = 8
                    Case 7, 8, 9
                        grid = 9
                End Select
        End Select
        Return grid
    End Function

    ''' <summary>
    ''' Ends blinking. While Timer1 is running, it stops it, clears NeedFlash and every Flash mark,
    ''' and repaints each marked digit in black, so cells left blank by an off tick show their digit
    ''' again. Curnum, CurX and CurY are left at the last repainted cell. With Timer1 off it does
    ''' nothing, and the Flash marks stay.
    ''' </summary>
    Public Sub BackToBlack()
        If Not Timer1.Enabled Then
            Exit Sub
        End If
        Timer1.Enabled = False
        NeedFlash = False
        Dim col As Integer, row As Integer
        For row = 0 To 8
            For col = 0 To 8
                If Flash(row, col) Then
                    Flash(row, col) = False
                    Curnum = MyRows(row).cells(col).Guess
                    If Curnum > 0 Then
                        CurX = col
                        CurY = row
                        PaintNum(Brushes.Black)
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Counts filled cells into sqComplete and the status strip. A count of 81 means a full board
    ''' and starts the Timer2 display; a lower count ends it and repaints the board.
    ''' </summary>
    Private Sub DoScore()
        ' The count is rebuilt from the board on each call, so it stays right after placements,
        ' erases, undo, redo and loads alike.
        sqComplete = 0
        Dim col As Integer, row As Integer
        For row = 0 To 8
            For col = 0 To 8
                If MyRows(row).cells(col).Guess <> 0 Then
                    sqComplete += 1
                End If
            Next
        Next
        tsComplete.Text = Str(sqComplete)
        If sqComplete = 81 Then
            Timer2.Enabled = True
        ElseIf Timer2.Enabled Then
            Timer2.Enabled = False
            ' Leaving a full board repaints the whole control so that digits coloured by Timer2
            ' return to black.
            Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Blinks every cell marked in Flash. flashOn is Static, so it keeps its value between ticks
    ''' and flips on each one: one tick paints the digits red and the next blanks the squares. The
    ''' cursor fields are left on the last marked cell.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Static flashOn As Boolean
        flashOn = Not flashOn
        Dim col As Integer, row As Integer
        For row = 0 To 8
            For col = 0 To 8
                If Flash(row, col) Then
                    CurX = col
                    CurY = row
                    If flashOn Then
                        Curnum = MyRows(row).cells(col).Guess
                        If Curnum > 0 Then
                            PaintNum(Brushes.Red)
                        End If
                    Else
                        ClearSq()
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs the logical passes in turn until the board is full or a round adds nothing, then
    ''' switches to trial placement. Each trial puts a candidate number num into the next empty cell
    ''' that allows it, runs deduction to a standstill, and checkpoints to Work2.sud when the result
    ''' is valid. A dead end reloads Work2, and a contradiction reloads Work1. Every 100 rounds the
    ''' user can stop.
    ''' </summary>
    Public Sub Solve()
        Dim num As Integer
        Dim sq As Point
        Dim last As Integer = sqComplete
        Dim firstSq As Point
        Dim progress As Boolean
        Dim iterations As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        progress = True
        Do While sqComplete < 81 And progress
            DoRows(True)
            If sqComplete = 81 Then
                Exit Do
            End If
            DoColumns(True)
            If sqComplete = 81 Then
                Exit Do
            End If
            DoGrids(True)
            If sqComplete = 81 Then
                Exit Do
            End If
            ' A round that leaves sqComplete unchanged means the passes are stuck, which hands
            ' over to trial placement.
            If sqComplete = last Then
                progress = False
            Else
                last = sqComplete
            End If
        Loop
        ' Work1.sud is written only before the trials start, so it keeps the state deduction
        ' reached. Work2.sud moves forward at each valid standstill below.
        SaveWorkFile("1")
        SaveWorkFile("2")
        firstSq.X = -1
        firstSq.Y = -1
        If Not progress Then
            SaveWorkFile("1")
            SaveWorkFile("2")
            num = 0
            ' GetCandidate with 0 returns the lowest candidate of the first empty cell in row-major
            ' order.
            num = GetCandidate(num)
            sq.X = -1
            sq.Y = 0
            Do While sqComplete < 81
                ' GetNextSq scans from just after sq in row-major order, and the start (-1, 0)
                ' begins at the top-left cell. firstSq keeps the first cell tried since the last
                ' reset, and a contradiction returns to it after reloading Work1.
                sq = GetNextSq(num, sq)
                If firstSq.X = -1 Then
                    firstSq = sq
                End If
                If sq.X <> -1 Then
                    Curnum = num
                    CurX = sq.X
                    CurY = sq.Y
                    GetGrid()
                    If PutInGrid(False) Then
                        ClearSq()
                        PaintNum(Brushes.Black)
                        DrawNotes()
                        ' After a trial placement, the three passes repeat until the board is full
                        ' or a round adds nothing. DoGrids runs without naked singles here, since
                        ' DoRows and DoColumns have just done them.
                        Do
                            last = sqComplete
                            DoRows(True)
                            DoColumns(True)
                            DoGrids(False)
                            DoScore()
                        Loop Until sqComplete = 81 Or last = sqComplete
                    End If
                Else
                    ' No cell is left for this number, so the last valid checkpoint comes back.
                    ' GetCandidate then picks a candidate other than num in the first empty cell, and the
                    ' scan restarts.
                    LoadWorkFile("2")
                    num = GetCandidate(num)
                    sq.X = -1
                    sq.Y = 0
                End If
                If sqComplete = 81 Then
                    Exit Do
                End If
                ' At a standstill, a valid board becomes the new Work2 checkpoint. An invalid one
                ' means the trial chain failed, so Work1 is reloaded and the scan resumes from
                ' firstSq.
                If last = sqComplete Then
                    If ValidGrid() Then
                        SaveWorkFile("2")
                    Else
                        LoadWorkFile("1")
                        sq = firstSq
                        firstSq.X = -1
                    End If
                End If
                ' A trial cell in column 8 or row 8 moves on to another candidate number and
                ' restarts the scan at the top-left. This also keeps GetNextSq from being started
                ' in the last column.
                If sq.X = 8 Or sq.Y = 8 Then
                    num = GetCandidate(num)
                    sq.X = -1
                    sq.Y = 0
                End If
                iterations += 1
                ' Every hundredth round asks whether to go on; No repaints the control and returns
                ' with the board as it stands.
                If iterations Mod 100 = 0 AndAlso MessageBox.Show("Ther have been " & Str(iterations) & " Iterations - Do you wish to continue?", "SuDokuDotNet", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False) = DialogResult.No Then
                    Me.Invalidate()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Loop
        End If
        If sqComplete = 81 Then
            Timer2.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the cell at CurX, CurY and hands candidates back. The cell regains every number
    ''' missing from its row, column and box. Empty cells in its row, column and box regain the
    ''' erased number where their own row, column and box lack it. Restored candidates are also
    ''' switched on as notes. CurGrid must match the cell. DoUndo passes False so undoing a
    ''' placement adds no new record.
    ''' </summary>
    Private Sub DoErase(ByVal NeedUndo As Boolean)
        ' The number is read from the cell before the cell is cleared, so the undo record and the
        ' candidate restores below all use the erased digit.
        Curnum = MyRows(CurY).cells(CurX).Guess
        If NeedUndo Then
            SetUndo(Curnum, CurY, CurX, 0)
        End If
        ClearSq()
        MyRows(CurY).cells(CurX).Guess = 0
        ' DoScore after clearing ends the Timer2 display if the board had been full.
        DoScore()
        Dim colStart As Integer, rowStart As Integer
        Dim n As Integer = 1
        For n = 1 To 9
            If Not InRow(n, CurY) And Not InCol(n, CurX) And Not InGrid(n, CurGrid) Then
                MyRows(CurY).cells(CurX).Possible(n) = True
                MyRows(CurY).cells(CurX).Notes(n) = True
            End If
        Next
        Dim i As Integer
        For i = 0 To 8
            ' A cell in the erased cell's column regains the number when its own row and box lack
            ' it, and likewise for cells in its row. GetSmallGrid works on 1-based values, hence
            ' the + 1 and - 1. Only placed digits block a restore; earlier DoPairs or DoRest
            ' eliminations are not taken into account.
            If MyRows(i).cells(CurX).Guess = 0 AndAlso Not InRow(Curnum, i) And Not InGrid(Curnum, GetSmallGrid(i + 1, CurX + 1) - 1) Then
                MyRows(i).cells(CurX).Possible(Curnum) = True
                MyRows(i).cells(CurX).Notes(Curnum) = True
            End If
            If MyRows(CurY).cells(i).Guess = 0 AndAlso Not InCol(Curnum, i) And Not InGrid(Curnum, GetSmallGrid(CurY + 1, i + 1) - 1) Then
                MyRows(CurY).cells(i).Possible(Curnum) = True
                MyRows(CurY).cells(i).Notes(Curnum) = True
            End If
        Next
        ' In the box, only row and column are checked. Since PutInGrid allows no duplicates, the
        ' erased cell held the box's only copy of the number.
        SetMyXY(CurGrid, colStart, rowStart)
        For i = rowStart To rowStart + 2
            For n = colStart To colStart + 2
                If MyRows(i).cells(n).Guess = 0 AndAlso (Not InCol(Curnum, n) And Not InRow(Curnum, i)) Then
                    MyRows(i).cells(n).Possible(Curnum) = True
                    MyRows(i).cells(n).Notes(Curnum) = True
                End If
            Next
        Next
        DrawNotes()
        Erasing = False
    End Sub

    ''' <summary>
    ''' Celebrates a full board by painting the digits in concentric square rings from the border to
    ''' the centre, each ring in its own colour. Flashing is stopped first so Timer1 does not paint
    ''' over the rings. The outer ring gets a random colour 1 to 5, and each inner ring takes the
    ''' next one, wrapping from 5 to 1.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Static colourIdx As Integer
        Dim br As Brush = Brushes.Black
        BackToBlack()
        Timer1.Enabled = False
        colourIdx = CInt(Int(Rnd() * 5) + 1)
        Select Case colourIdx
            Case 1 : br = Brushes.Red
            Case 2 : br = Brushes.Magenta
            Case 3 : br = Brushes.Yellow
            Case 4 : br = Brushes.LawnGreen
            Case 5 : br = Brushes.Blue
        End Select
        Dim n As Integer, ring As Integer
        ' Ring k runs along row k, column 8 - k, row 8 - k and column k. Ring 0 covers 9 + 8 + 8 +
        ' 7 = 32 cells, ring 1 covers 24, ring 2 covers 16, ring 3 covers 8, and ring 4 is the
        ' centre cell (4, 4).
        For ring = 0 To 4
            Select Case ring
                Case 0
                    For n = 0 To 8
                        Curnum = MyRows(ring).cells(n).Guess
                        CurX = n
                        CurY = ring
                        PaintNum(br)
                    Next
                    For n = 1 To 8
                        Curnum = MyRows(n).cells(8).Guess
                        CurX = 8
                        CurY = n
                        PaintNum(br)
                    Next
                    For n = 7 To 0 Step -1
                        Curnum = MyRows(8).cells(n).Guess
                        CurX = n
                        CurY = 8
                        PaintNum(br)
                    Next
                    For n = 7 To 1 Step -1
                        Curnum = MyRows(n).cells(0).Guess
                        CurX = 0
                        CurY = n
                        PaintNum(br)
                    Next
                Case 1
                    ' (colourIdx + 1) Mod 5, with 0 turned into 5, steps round 1 to 5, so 5
                    ' becomes 1.
                    colourIdx = (colourIdx + 1) Mod 5
                    If colourIdx = 0 Then
                        colourIdx = 5
                    End If
                    Select Case colourIdx
                        Case 1 : br = Brushes.Red
                        Case 2 : br = Brushes.Magenta
                        Case 3 : br = Brushes.Yellow
                        Case 4 : br = Brushes.Green
                        Case 5 : br = Brushes.Blue
                    End Select
                    For n = 1 To 7
                        Curnum = MyRows(ring).cells(n).Guess
                        CurX = n
                        CurY = ring
                        PaintNum(br)
                    Next
                    For n = 2 To 7
                        Curnum = MyRows(n).cells(7).Guess
                        CurX = 7
                        CurY = n
                        PaintNum(br)
                    Next
                    For n = 6 To 1 Step -1
                        Curnum = MyRows(7).cells(n).Guess
                        CurX = n
                        CurY = 7
                        PaintNum(br)
                    Next
                    For n = 6 To 2 Step -1
                        Curnum = MyRows(n).cells(1).Guess
                        CurX = 1
                        CurY = n
                        PaintNum(br)
                    Next
                Case 2
                    colourIdx = (colourIdx + 1) Mod 5
                    If colourIdx = 0 Then
                        colourIdx = 5
                    End If
                    Select Case colourIdx
                        Case 1 : br = Brushes.Red
                        Case 2 : br = Brushes.Magenta
                        Case 3 : br = Brushes.Yellow
                        Case 4 : br = Brushes.Green
                        Case 5 : br = Brushes.Blue
                    End Select
                    For n = 2 To 6
                        Curnum = MyRows(ring).cells(n).Guess
                        CurX = n
                        CurY = ring
                        PaintNum(br)
                    Next
                    For n = 3 To 6
                        Curnum = MyRows(n).cells(6).Guess
                        CurX = 6
                        CurY = n
                        PaintNum(br)
                    Next
                    For n = 5 To 2 Step -1
                        Curnum = MyRows(6).cells(n).Guess
                        CurX = n
                        CurY = 6
                        PaintNum(br)
                    Next
                    For n = 6 To 3 Step -1
                        Curnum = MyRows(n).cells(2).Guess
                        CurX = 2
                        CurY = n
                        PaintNum(br)
                    Next
                Case 3
                    colourIdx = (colourIdx + 1) Mod 5
                    If colourIdx = 0 Then
                        colourIdx = 5
                    End If
                    Select Case colourIdx
                        Case 1 : br = Brushes.Red
                        Case 2 : br = Brushes.Magenta
                        Case 3 : br = Brushes.Yellow
                        Case 4 : br = Brushes.Green
                        Case 5 : br = Brushes.Blue
                    End Select
                    For n = 3 To 5
                        Curnum = MyRows(ring).cells(n).Guess
                        CurX = n
                        CurY = ring
                        PaintNum(br)
                    Next
                    For n = 4 To 5
                        Curnum = MyRows(n).cells(5).Guess
                        CurX = 5
                        CurY = n
                        PaintNum(br)
                    Next
                    For n = 4 To 3 Step -1
                        Curnum = MyRows(5).cells(n).Guess
                        CurX = n
                        CurY = 5
                        PaintNum(br)
                    Next
                    For n = 5 To 4 Step -1
                        Curnum = MyRows(n).cells(3).Guess
                        CurX = 3
                        CurY = n
                        PaintNum(br)
                    Next
                Case 4
                    colourIdx = (colourIdx + 1) Mod 5
                    If colourIdx = 0 Then
                        colourIdx = 5
                    End If
                    Select Case colourIdx
                        Case 1 : br = Brushes.Red
                        Case 2 : br = Brushes.Magenta
                        Case 3 : br = Brushes.Yellow
                        Case 4 : br = Brushes.Green
                        Case 5 : br = Brushes.Blue
                    End Select
                    Curnum = MyRows(4).cells(4).Guess
                    CurX = 4
                    CurY = 4
                    PaintNum(br)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Gives the top-left cell of box g for the board size in GridSize, through the ByRef MyX
    ''' (column) and MyY (row); on a 9 by 9 board, box 5 gives column 6, row 3. The 6 by 6 table
    ''' lays boxes out two rows by three columns, the 12 by 12 table three rows by four columns, and
    ''' the 16 by 16 table steps by 4. A g with no entry leaves both values as they were.
    ''' </summary>
    Private Sub SetMyXY(ByVal g As Integer, ByRef MyX As Integer, ByRef MyY As Integer)
        Select Case GridSize
            Case GS.GS6x6
                Select Case g
                    Case 0 : MyY = 0 : MyX = 0
                    Case 1 : MyY = 0 : MyX = 3
                    Case 2 : MyY = 2 : MyX = 0
                    Case 3 : MyY = 2 : MyX = 3
                    Case 4 : MyY = 4 : MyX = 0
                    Case 5 : MyY = 4 : MyX = 3
                End Select
            Case GS.GS9x9
                Select Case g
                    Case 0 : MyY = 0 : MyX = 0
                    Case 1 : MyY = 0 : MyX = 3
                    Case 2 : MyY = 0 : MyX = 6
                    Case 3 : MyY = 3 : MyX = 0
                    Case 4 : MyY = 3 : MyX = 3
                    Case 5 : MyY = 3 : MyX = 6
                    Case 6 : MyY = 6 : MyX = 0
                    Case 7 : MyY = 6 : MyX = 3
                    Case 8 : MyY = 6 : MyX = 6
                End Select
            Case GS.GS12x12
                Select Case g
                    Case 0 : MyY = 0 : MyX = 0
                    Case 1 : MyY = 0 : MyX = 4
                    Case 2 : MyY = 0 : MyX = 8
                    Case 3 : MyY = 3 : MyX = 0
                    Case 4 : MyY = 3 : MyX = 4
                    Case 5 : MyY = 3 : MyX = 8
                    Case 6 : MyY = 6 : MyX = 0
                    Case 7 : MyY = 6 : MyX = 4
                    Case 8 : MyY = 6 : MyX = 8
                    Case 9 : MyY = 9 : MyX = 0
                    Case 10 : MyY = 9 : MyX = 4
                    Case 11 : MyY = 9 : MyX = 8
                End Select
            Case GS.GS16x16
                Select Case g
                    Case 0 : MyY = 0 : MyX = 0
                    Case 1 : MyY = 0 : MyX = 4
                    Case 2 : MyY = 0 : MyX = 8
                    Case 3 : MyY = 0 : MyX = 12
                    Case 4 : MyY = 4 : MyX = 0
                    Case 5 : MyY = 4 : MyX = 4
                    Case 6 : MyY = 4 : MyX = 8
                    Case 7 : MyY = 4 : MyX = 12
                    Case 8 : MyY = 8 : MyX = 0
                    Case 9 : MyY = 8 : MyX = 4
                    Case 10 : MyY = 8 : MyX = 8
                    Case 11 : MyY = 8 : MyX = 12
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Finds the first empty cell in row-major order and returns its lowest candidate or, when c is
    ''' not 0, its lowest candidate other than c. Example: a first empty cell allowing 3 and 8 gives
    ''' 3 for c = 0 and 8 for c = 3. It returns 0 when no cell is empty or no candidate qualifies.
    ''' </summary>
    Private Function GetCandidate(ByVal c As Integer) As Integer
        Dim result As Integer
        Dim col As Integer = -1
        Dim row As Integer = 0
        Dim n As Integer
        If c = 0 Then
            ' n starts at 99 only so the loop is entered; the scan stops at the first cell whose
            ' Guess is 0.
            n = 99
            Do While n > 0
                If n > 0 Then
                    col += 1
                    If col = MaxNum Then
                        col = 0
                        row += 1
                        If row = MaxNum Then
                            Return 0
                        End If
                    End If
                End If
                n = MyRows(row).cells(col).Guess
            Loop
            For n = 1 To 9
                If MyRows(row).cells(col).Possible(n) Then
                    result = n
                    Exit For
                End If
            Next
        Else
            n = 99
            Do While n > 0
                If n > 0 Then
                    col += 1
                    If col = MaxNum Then
                        col = 0
                        row += 1
                        If row = MaxNum Then
                            Return 0
                        End If
                    End If
                End If
                n = MyRows(row).cells(col).Guess
            Loop
            For n = 1 To 9
                If n <> c AndAlso MyRows(row).cells(col).Possible(n) Then
                    result = n
                    Exit For
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns the first empty cell after pt, in row-major order, that allows c, or (-1, -1) when
    ''' none remains. A pt.Y of -1 counts as row 0, and a pt in the last column returns (-1, -1)
    ''' straight away without moving to the next row. Example: pt (-1, 0) starts the search at row
    ''' 0, column 0.
    ''' </summary>
    Private Function GetNextSq(ByVal c As Integer, ByVal pt As Point) As Point
        Dim nextSq As Point
        ' col and row are Object, so comparisons and additions on them are late bound.
        Dim col As Object = pt.X + 1
        Dim row As Object = pt.Y
        If row = -1 Then
            row = 0
        End If
        If col = MaxNum Or row = MaxNum Then
            nextSq.X = -1
            nextSq.Y = -1
            Return nextSq
        End If
        Do While row < MaxNum
            If MyRows(row).cells(col).Guess = 0 Then
                If MyRows(row).cells(col).Possible(c) Then
                    nextSq.X = col
                    nextSq.Y = row
                    Return nextSq
                End If
                col = col + 1
                If col = MaxNum Then
                    col = 0
                    row = row + 1
                    If row = MaxNum Then
                        nextSq.X = -1
                        nextSq.Y = -1
                        Return nextSq
                    End If
                End If
            Else
                col = col + 1
                If col = MaxNum Then
                    col = 0
                    row = row + 1
                    If row = MaxNum Then
                        nextSq.X = -1
                        nextSq.Y = -1
                        Return nextSq
                    End If
                End If
            End If
        Loop
        Return nextSq
    End Function

    ''' <summary>
    ''' One board square. Answer is the solution digit and Guess the placed digit, with 0 for empty.
    ''' Possible and Notes hold candidate and pencil-mark flags in slots 1 to 9 once Initialize has
    ''' sized them, and cRect is the square's screen rectangle. As a structure it is copied on
    ''' assignment, but the copies share its two arrays.
    ''' </summary>
    Public Structure Cell
        Public Answer As Integer
        Public Guess As Integer
        Public Possible() As Boolean
        Public Notes() As Boolean
        Public cRect As Rectangle
        Public Sub Initialize()
            ReDim Possible(9)
            ReDim Notes(9)
        End Sub
    End Structure

    ''' <summary>
    ''' One board row. Initialize gives cells slots 0 to 8, and ClearGrid re-sizes them to MaxNum.
    ''' </summary>
    Public Structure Rows
        Public cells() As Cell
        Public Sub Initialize()
            ReDim cells(8)
        End Sub
    End Structure

    ''' <summary>
    ''' DoRest's tally for one number in one box: ct is the number of cells found, with their
    ''' positions in gPos(1) to gPos(ct).
    ''' </summary>
    Public Structure gNums
        Public ct As Integer
        Public gPos() As Point
        Public Sub Initialize()
            ReDim gPos(9)
        End Sub
    End Structure

    ''' <summary>
    ''' Undo or redo entry: Value is the digit, myrow and mycol the cell, and PValue is 1 for a
    ''' placement and 0 for an erase.
    ''' </summary>
    Public Structure URec
        Public Value As Integer
        Public myrow As Integer
        Public mycol As Integer
        Public PValue As Integer
    End Structure

    ''' <summary>
    ''' Per-box tally for DoGrids; gVals(n), sized 0 to 9 in DoGrids, describes number n.
    ''' </summary>
    Public Structure gCheck
        Public gVals() As gValue
    End Structure

    ''' <summary>
    ''' ct is how many empty cells of the box allow gVal, and gX and gY are the column and row of
    ''' the last one, or -1 when there is none.
    ''' </summary>
    Public Structure gValue
        Public ct As Integer
        Public gVal As Integer
        Public gX As Integer
        Public gY As Integer
    End Structure

End Class
