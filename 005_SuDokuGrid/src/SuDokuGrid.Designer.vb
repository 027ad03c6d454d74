<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuDokuGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lbLarge = New System.Windows.Forms.Label
        Me.lbSmall = New System.Windows.Forms.Label
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.ss = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsComplete = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ss.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Timer2
        '
        Me.Timer2.Interval = 125
        '
        'lbLarge
        '
        Me.lbLarge.AutoSize = True
        Me.lbLarge.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLarge.Location = New System.Drawing.Point(372, 256)
        Me.lbLarge.Name = "lbLarge"
        Me.lbLarge.Size = New System.Drawing.Size(45, 32)
        Me.lbLarge.TabIndex = 24
        Me.lbLarge.Text = "W"
        Me.lbLarge.Visible = False
        '
        'lbSmall
        '
        Me.lbSmall.AutoSize = True
        Me.lbSmall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSmall.Location = New System.Drawing.Point(-107, 166)
        Me.lbSmall.Name = "lbSmall"
        Me.lbSmall.Size = New System.Drawing.Size(18, 13)
        Me.lbSmall.TabIndex = 25
        Me.lbSmall.Text = "W"
        Me.lbSmall.Visible = False
        '
        'sfd
        '
        Me.sfd.DefaultExt = "*.sud"
        Me.sfd.FileName = "*.sud"
        Me.sfd.Filter = "SuDoku Files|*.sud"
        '
        'ofd
        '
        Me.ofd.DefaultExt = "sud"
        Me.ofd.FileName = "*.sud"
        Me.ofd.Filter = "SuDoku Files|*.sud"
        '
        'ss
        '
        Me.ss.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tsComplete, Me.ToolStripStatusLabel3})
        Me.ss.Location = New System.Drawing.Point(0, 454)
        Me.ss.Name = "ss"
        Me.ss.Size = New System.Drawing.Size(450, 22)
        Me.ss.TabIndex = 26
        Me.ss.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(125, 17)
        Me.ToolStripStatusLabel1.Text = "Squares Complete"
        '
        'tsComplete
        '
        Me.tsComplete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsComplete.Name = "tsComplete"
        Me.tsComplete.Size = New System.Drawing.Size(15, 17)
        Me.tsComplete.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel3.Text = "Press F1 to show general help"
        '
        'SuDokuGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Beige
        Me.Controls.Add(Me.ss)
        Me.Controls.Add(Me.lbLarge)
        Me.Controls.Add(Me.lbSmall)
        Me.Name = "SuDokuGrid"
        Me.Size = New System.Drawing.Size(450, 476)
        Me.ss.ResumeLayout(False)
        Me.ss.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lbLarge As System.Windows.Forms.Label
    Friend WithEvents lbSmall As System.Windows.Forms.Label
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ss As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsComplete As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel

End Class
