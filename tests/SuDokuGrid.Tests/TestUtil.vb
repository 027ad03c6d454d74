Imports System.Reflection

' Windows Forms under Mono is not thread-safe (its file dialogs share a table), so tests run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the grid's jobs the way the program does: a shown window, real mouse events, and the
''' dialogs they open answered while they are up.
''' </summary>
Public Module TestUtil
    ''' <summary>
    ''' The text of every message box shown during the last WithDialogs.
    ''' </summary>
    Public Messages As New List(Of String)

    ''' <summary>
    ''' Runs job; each message box it shows is recorded and closed with reply, any other modal
    ''' form is handed to onDialog (left open when there is none).
    ''' </summary>
    Public Sub WithDialogs(ByVal job As Action, Optional ByVal reply As DialogResult = DialogResult.OK, Optional ByVal onDialog As Action(Of Form) = Nothing)
        Messages.Clear()
        Dim seen As New HashSet(Of Form)
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
                                       seen.Add(f)
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)).Trim())
                                           f.DialogResult = reply
                                       ElseIf onDialog IsNot Nothing Then
                                           onDialog(f)
                                       End If
                                   Next
                               End Sub
        watch.Start()
        Try
            job()
        Finally
            watch.Stop()
            watch.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A click on the centre of cell (row, col) with the given button: MouseDown, then MouseUp.
    ''' </summary>
    Public Sub ClickCell(ByVal grid As Control, ByVal row As Integer, ByVal col As Integer, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Dim e As New MouseEventArgs(button, 1, col * 50 + 25, row * 50 + 25, 0)
        RaiseMouse(grid, "OnMouseDown", e)
        RaiseMouse(grid, "OnMouseUp", e)
    End Sub

    Public Sub RaiseMouse(ByVal target As Control, ByVal handler As String, ByVal e As MouseEventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' The board's placed numbers as 81 characters, blank for empty, read back through the
    ''' grid's own SaveWorkFile (its second line).
    ''' </summary>
    Public Function Board(ByVal grid As SuDokuGrid.SuDokuGrid) As String
        grid.SaveWorkFile("Test")
        Return File.ReadAllLines("WorkTest.sud")(1)
    End Function

    ''' <summary>
    ''' The notes of cell (row, col) as the digits that are on, read back through SaveWorkFile.
    ''' </summary>
    Public Function NotesOf(ByVal grid As SuDokuGrid.SuDokuGrid, ByVal row As Integer, ByVal col As Integer) As String
        grid.SaveWorkFile("Test")
        Dim flags As String = File.ReadAllLines("WorkTest.sud")(2 + row * 9 + col)
        Return String.Concat(Enumerable.Range(1, 9).Where(Function(n) flags(n - 1) = "Y"c).Select(Function(n) n.ToString()))
    End Function

    ''' <summary>
    ''' The colours inside cell (row, col), within the 4-pixel lines, read back from the screen
    ''' once the pending paints are done.
    ''' </summary>
    Public Function CellPixels(ByVal grid As Control, ByVal row As Integer, ByVal col As Integer) As Integer()
        Application.DoEvents()
        Using shot As New Drawing.Bitmap(42, 42)
            Using g = Drawing.Graphics.FromImage(shot)
                g.CopyFromScreen(grid.PointToScreen(New Drawing.Point(col * 50 + 4, row * 50 + 4)), Drawing.Point.Empty, shot.Size)
            End Using
            Return (From y In Enumerable.Range(0, 42) From x In Enumerable.Range(0, 42) Select shot.GetPixel(x, y).ToArgb()).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Writes answers and placed numbers (81 characters each, "." for empty) as WorkLoad.sud with
    ''' no notes, and loads it into the grid with LoadWorkFile.
    ''' </summary>
    Public Sub LoadBoard(ByVal grid As SuDokuGrid.SuDokuGrid, ByVal placed As String, Optional ByVal answers As String = Nothing)
        Dim lines As New List(Of String) From {If(answers, placed).Replace("."c, " "c), placed.Replace("."c, " "c)}
        lines.AddRange(Enumerable.Repeat("NNNNNNNNN", 81))
        File.WriteAllLines("WorkLoad.sud", lines)
        grid.LoadWorkFile("Load")
    End Sub

    ''' <summary>
    ''' Answers a file dialog with path: types it as the file name and presses Open or Save.
    ''' </summary>
    Public Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private historyForgotten As Boolean

    ''' <summary>
    ''' Mono's file dialogs keep a history in ~/.mono/mwf_config and can hang when it names another
    ''' folder, so a run starts without it, before its first dialog is made.
    ''' </summary>
    Public Sub ForgetFileDialogHistory()
        If Not historyForgotten Then
            File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono", "mwf_config"))
            historyForgotten = True
        End If
    End Sub

    ''' <summary>
    ''' A grid shown on a form of its own, its board drawn.
    ''' </summary>
    Public Function NewGrid() As SuDokuGrid.SuDokuGrid
        ForgetFileDialogHistory()
        Dim f As New Form With {.AutoSize = True}
        Dim grid As New SuDokuGrid.SuDokuGrid
        f.Controls.Add(grid)
        f.Show()
        grid.DrawGrid()
        Application.DoEvents()
        Return grid
    End Function
End Module

''' <summary>
''' Each test gets the program's main window, shown, and closed after it.
''' </summary>
Public MustInherit Class MainFormTest
    Implements IDisposable

    Protected ReadOnly f As SuDokuNet.frmSuDoku

    Protected Sub New()
        ForgetFileDialogHistory()
        f = New SuDokuNet.frmSuDoku
        ' The program starts with 1 as its number.
        SuDokuNet.modSudoku.Number = 1
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        f.Dispose()
    End Sub
End Class
