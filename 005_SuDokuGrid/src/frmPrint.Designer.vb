<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAnswers = New System.Windows.Forms.CheckBox
        Me.chkAnswersSoFar = New System.Windows.Forms.CheckBox
        Me.chkNotes = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chkNotes)
        Me.GroupBox1.Controls.Add(Me.chkAnswersSoFar)
        Me.GroupBox1.Controls.Add(Me.chkAnswers)
        Me.GroupBox1.Location = New System.Drawing.Point(93, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 191)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'chkAnswers
        '
        Me.chkAnswers.AutoSize = True
        Me.chkAnswers.Location = New System.Drawing.Point(6, 19)
        Me.chkAnswers.Name = "chkAnswers"
        Me.chkAnswers.Size = New System.Drawing.Size(89, 20)
        Me.chkAnswers.TabIndex = 0
        Me.chkAnswers.Text = "Answers"
        Me.chkAnswers.UseVisualStyleBackColor = True
        '
        'chkAnswersSoFar
        '
        Me.chkAnswersSoFar.AutoSize = True
        Me.chkAnswersSoFar.Location = New System.Drawing.Point(6, 68)
        Me.chkAnswersSoFar.Name = "chkAnswersSoFar"
        Me.chkAnswersSoFar.Size = New System.Drawing.Size(134, 20)
        Me.chkAnswersSoFar.TabIndex = 1
        Me.chkAnswersSoFar.Text = "Answers so far"
        Me.chkAnswersSoFar.UseVisualStyleBackColor = True
        '
        'chkNotes
        '
        Me.chkNotes.AutoSize = True
        Me.chkNotes.Location = New System.Drawing.Point(6, 119)
        Me.chkNotes.Name = "chkNotes"
        Me.chkNotes.Size = New System.Drawing.Size(69, 20)
        Me.chkNotes.TabIndex = 2
        Me.chkNotes.Text = "Notes"
        Me.chkNotes.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(99, 199)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 56)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "O.K."
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SuDokuGrid.My.Resources.Resources.lrock030
        Me.ClientSize = New System.Drawing.Size(297, 328)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmPrint"
        Me.Text = "Select Print Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNotes As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnswersSoFar As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnswers As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
