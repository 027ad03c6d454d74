<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSuDoku
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEasy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModerate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiendish = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRandom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestart = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuErase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSolve = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRows = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBoxes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSolveAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHideNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.Grid = New SuDokuGrid.SuDokuGrid
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuSolve, Me.mnuNotes, Me.mnuHelp})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuRestart, Me.mnuOpen, Me.mnuSave, Me.mnuPrint, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEasy, Me.mnuModerate, Me.mnuHard, Me.mnuFiendish, Me.mnuRandom})
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Text = "&New"
        '
        'mnuEasy
        '
        Me.mnuEasy.Name = "mnuEasy"
        Me.mnuEasy.Text = "&Easy"
        '
        'mnuModerate
        '
        Me.mnuModerate.Name = "mnuModerate"
        Me.mnuModerate.Text = "&Moderate"
        '
        'mnuHard
        '
        Me.mnuHard.Name = "mnuHard"
        Me.mnuHard.Text = "&Hard"
        '
        'mnuFiendish
        '
        Me.mnuFiendish.Name = "mnuFiendish"
        Me.mnuFiendish.Text = "&Fiendish"
        '
        'mnuRandom
        '
        Me.mnuRandom.Name = "mnuRandom"
        Me.mnuRandom.Text = "&Random"
        '
        'mnuRestart
        '
        Me.mnuRestart.Name = "mnuRestart"
        Me.mnuRestart.Text = "&Restart"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Text = "&Save..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.mnuErase})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuUndo
        '
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.Text = "&Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.Text = "&Redo"
        '
        'mnuErase
        '
        Me.mnuErase.Name = "mnuErase"
        Me.mnuErase.Text = "&Erase"
        '
        'mnuSolve
        '
        Me.mnuSolve.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRows, Me.mnuColumns, Me.mnuBoxes, Me.mnuSolveAll})
        Me.mnuSolve.Name = "mnuSolve"
        Me.mnuSolve.Text = "&Solve"
        '
        'mnuRows
        '
        Me.mnuRows.Name = "mnuRows"
        Me.mnuRows.Text = "&Rows"
        '
        'mnuColumns
        '
        Me.mnuColumns.Name = "mnuColumns"
        Me.mnuColumns.Text = "&Columns"
        '
        'mnuBoxes
        '
        Me.mnuBoxes.Name = "mnuBoxes"
        Me.mnuBoxes.Text = "&Boxes"
        '
        'mnuSolveAll
        '
        Me.mnuSolveAll.Name = "mnuSolveAll"
        Me.mnuSolveAll.Text = "&Solve"
        '
        'mnuNotes
        '
        Me.mnuNotes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowNotes, Me.mnuHideNotes})
        Me.mnuNotes.Name = "mnuNotes"
        Me.mnuNotes.Text = "&Notes"
        '
        'mnuShowNotes
        '
        Me.mnuShowNotes.Name = "mnuShowNotes"
        Me.mnuShowNotes.Text = "&Show"
        '
        'mnuHideNotes
        '
        Me.mnuHideNotes.Name = "mnuHideNotes"
        Me.mnuHideNotes.Text = "&Hide"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGeneralHelp})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuGeneralHelp
        '
        Me.mnuGeneralHelp.Name = "mnuGeneralHelp"
        Me.mnuGeneralHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuGeneralHelp.Text = "&General Help"
        '
        'Grid
        '
        Me.Grid.Location = New System.Drawing.Point(0, 24)
        Me.Grid.Name = "Grid"
        Me.Grid.TabIndex = 0
        '
        'frmSuDoku
        '
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmSuDoku"
        Me.Text = "SuDokuNet"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEasy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModerate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiendish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRandom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRestart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuErase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSolve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuColumns As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBoxes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSolveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHideNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid As SuDokuGrid.SuDokuGrid
End Class
