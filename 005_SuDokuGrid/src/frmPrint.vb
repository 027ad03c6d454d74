''' <summary>
''' This print-options dialog keeps the two answer check boxes opposite, because each CheckedChanged
''' handler sets the other box to its inverse. The echoed event then assigns an unchanged value, so
''' the toggling stops. OK copies all three boxes into the module-level Answers, SoFar and Notes
''' flags, then closes the form.
''' </summary>
Public Class frmPrint

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Answers = chkAnswers.Checked
        SoFar = chkAnswersSoFar.Checked
        Notes = chkNotes.Checked
        Me.Close()
    End Sub

    Private Sub chkAnswers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnswers.CheckedChanged
        chkAnswersSoFar.Checked = Not (chkAnswers.Checked)
    End Sub

    Private Sub chkAnswersSoFar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnswersSoFar.CheckedChanged
        chkAnswers.Checked = Not (chkAnswersSoFar.Checked)
    End Sub

End Class
