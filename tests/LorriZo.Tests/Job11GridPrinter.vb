''' <summary>
''' Checks the grid printer two ways: directly, by drawing a 60-row grid with a hidden column onto
''' an 850 × 1170 bitmap until DrawDataGridView returns False, and through a screen's print preview,
''' whose pages the Preview answer captures. In the direct test each cell counts its own ToString
''' calls, so a row drawn twice or skipped leaves a count other than one.
''' </summary>
Public Class Job11GridPrinter
    ''' <summary>
    ''' A cell value that counts how often the printer writes it.
    ''' </summary>
    Private Class Counted
        Public Count As Integer
        Public Overrides Function ToString() As String
            ' Each call counts as one drawing of this cell.
            Count += 1
            Return "DCI"
        End Function
    End Class

    <Fact>
    Public Sub DrawsEveryRowOnceOverSeveralPages()
        Run(Sub()
                Dim Grid As New DataGridView With {.AllowUserToAddRows = False}
                Grid.Columns.Add("C0", "DCI")
                Grid.Columns.Add("C1", "Volume")
                Grid.Columns.Add("C2", "Caché")
                Grid.Columns(2).Visible = False
                Dim Cells As New List(Of Counted)
                For r As Integer = 0 To 59
                    Dim Row() As Counted = {New Counted, New Counted, New Counted}
                    Grid.Rows.Add(Row)
                    ' Only the two visible columns' cells are checked; the third cell of each row
                    ' sits in the hidden column.
                    Cells.AddRange(Row.Take(2))
                Next
                Dim Printer As New DataGridViewPrinter(Grid, New Printing.PrintDocument, True, True, "Titre", New Font("Arial", 13), Color.SlateGray, True, 120, False)
                Dim Page As Graphics = Graphics.FromImage(New Bitmap(850, 1170))
                Dim More As New List(Of Boolean)
                Do
                    More.Add(Printer.DrawDataGridView(Page))
                Loop While More.Last() AndAlso More.Count < 10
                ' True, True, False means the 60 rows take exactly three pages.
                Assert.Equal({True, True, False}, More)
                Assert.All(Cells, Sub(c) Assert.Equal(1, c.Count))
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewsAScreenOverSeveralPagesThroughItsOwnHandler()
        NewList("Impression", Enumerable.Range(1, 35).Select(Function(i) "DCI " & i.ToString("00")).ToArray())
        Dim Pages As New List(Of Image)
        Run(Sub() Click(App.frmDci.LabelCaracteristique))
        Answering(Sub() Click(App.frmVolumes.PictureBoxPrint), Preview(Pages))
        Assert.Equal(2, Pages.Count)
        Assert.True(Drawn(Pages(1), AddressOf Dark))
    End Sub
End Class
