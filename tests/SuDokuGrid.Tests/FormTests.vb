''' <summary>
''' The program's main window, as it starts and as a player uses it.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub MainFormOpensWithTheBoardDrawn()
        Using f As New SuDokuNet.frmSuDoku
            f.Show()
            Application.DoEvents()
            Dim grid = f.Controls.OfType(Of SuDokuGrid.SuDokuGrid).Single()
            Assert.True(grid.GridDrawn)
            Assert.Equal(450, grid.Width)
        End Using
    End Sub
End Class
