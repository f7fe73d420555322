''' <summary>
''' Checks that the seven criteria answers are saved to Criteres.xml as their codes and turned into
''' the nine weights in App.Criteras.Array, which frmStatistics shows and prints.
''' </summary>
Public Class Job09Criteria
    <Fact>
    Public Sub SavesTheSevenAnswersAndComputesTheNineWeights()
        NewList("Critères", "Cisplatine", "Paclitaxel", "Gemcitabine")
        Judge(0, 1, 2, 3, 4, 1, 3)

        Assert.Equal({"0", "1", "2", "3", "4", "1", "3"}, SavedRows("Criteres.xml").Select(Function(r) CStr(r("Index"))))
        Run(Sub()
                Assert.Same(App.frmStatistics, Center())
                Dim W() As Double = App.Criteras.Array
                ' Client 9 x Nature, 5 x Financier, Nature 1 x Financier: columns normalised, rows averaged.
                Assert.Equal(0.76506, W(0), 5)
                Assert.Equal(1.0, W(0) + W(1) + W(2), 9)
                Assert.Equal(1.0, W(3) + W(4) + W(5), 9)
                ' 0.1667 and 0.8333 are 1/6 and 5/6, the split of one pair judged 0.2: 0.2/1.2 and
                ' 1/1.2.
                Assert.Equal(0.1667, W(6), 4)
                Assert.Equal(0.8333, W(7), 4)
                Assert.Equal(1.0, W(8))

                ' Going back must show the saved answers again.
                Click(App.frmStatistics.PictureBoxEtapePrec)
                Assert.Same(App.frmCriteras, Center())
                Assert.Equal(4, App.frmCriteras.cboVolumeHorizon.SelectedIndex)
                Assert.Equal(3, App.frmCriteras.cboDifficulteStabilite.SelectedIndex)
            End Sub)
    End Sub
End Class

Public Class Job10Weights
    <Fact>
    Public Sub ShowsTheNineWeightsAndPrintsThemOnTheDiagram()
        NewList("Poids", "Cisplatine", "Paclitaxel")
        Judge(2, 2, 2, 2, 2, 2, 2)
        Dim Pages As New List(Of Image)
        Run(Sub()
                Dim Boxes() As TextBox = {App.frmStatistics.TextBox1, App.frmStatistics.TextBox4, App.frmStatistics.TextBox7, App.frmStatistics.TextBox9}
                ' Code 2 is a ratio of 1, so each group splits evenly: thirds, a half, and a whole
                ' for the lone weight.
                Assert.Equal({"33,3%", "33,3%", "50%", "100%"}, Boxes.Select(Function(b) b.Text))
            End Sub)
        Answering(Sub() Click(App.frmStatistics.PictureBox2), Preview(Pages))
        Assert.True(Drawn(Pages.Single(), Function(c) c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60))
    End Sub
End Class
