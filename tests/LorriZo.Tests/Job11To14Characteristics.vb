''' <summary>
''' Drives the characteristics screens in order (volumes, prices, handling, repetitiveness) through
''' the Ui helpers, each test starting from a new list made by NewList and moving with the next and
''' previous buttons. Every test checks both what a screen shows or computes and what reaches
''' Specifications.xml, read back through SavedRows. Refused steps are answered with OK through
''' Answering, and the test then checks that the same screen is still in the centre panel.
''' </summary>
Public Class Job11Volumes
    <Fact>
    Public Sub SetsAsideTheDciUnderTheFilterAndSaves()
        NewList("Volumes", "Cisplatine", "Gemcitabine", "Oxaliplatine", "Paclitaxel")
        ' EnterVolumes returns the message box texts, so an empty list means the step was
        ' accepted.
        Assert.Empty(EnterVolumes("2", 500, 300, 10, 200))

        Dim Folder As String = Path.GetDirectoryName(App.CurrentFilePath)
        ' All four volumes are saved, and only the row with 10 is set aside with Valide 0.
        Assert.Equal({"500|1", "300|1", "10|0", "200|1"}, SavedRows("Specifications.xml").Select(Function(r) r("C1") & "|" & r("Valide")))
        Assert.True(File.Exists(Path.Combine(Folder, "Pourcent.txt")))
        Run(Sub()
                Assert.Same(App.frmTarifications, Center())
                ' DataCopy keeps only the rows still valid, so Oxaliplatine is missing and the
                ' order is unchanged.
                Assert.Equal({"Cisplatine", "Gemcitabine", "Paclitaxel"}, App.Specifications.DataCopy.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("DCI"))))
            End Sub)
    End Sub

    <Fact>
    Public Sub KeepsTheVolumesWhenTheUserComesBackToTheScreen()
        NewList("Volumes revus", "Cisplatine", "Paclitaxel")
        ' Judge leaves the criteria answered and the statistics screen shown, and its next button
        ' opens the volumes screen.
        Judge(2, 2, 2, 2, 2, 2, 2)
        Run(Sub()
                Click(App.frmStatistics.PictureBoxEtapeSuiv)
                Type(App.frmVolumes.dgvDci, 0, 1, "100")
                ' Going back and forth must not reset the grid: the 100 typed before must still be
                ' in the DataSource.
                Click(App.frmVolumes.PictureBoxEtapePrec)
                Assert.Same(App.frmStatistics, Center())
                Click(App.frmStatistics.PictureBoxEtapeSuiv)
                Assert.Same(App.frmVolumes, Center())
                Assert.Equal(100, App.Specifications.DataSource.Rows(0)("C1"))
            End Sub)
        ' Both rows are typed again here, 100 and 200, with the filter 5.
        Assert.Empty(EnterVolumes("5", 100, 200))
        Run(Sub()
                Click(App.frmTarifications.PictureBoxEtapePrec)
                Dim Shown = App.frmVolumes.dgvDci.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible)
                Assert.Equal({"DCI", "Volume de fabrication"}, Shown.Select(Function(c) c.HeaderText))
                ' FormattedValue is read, so the volumes must come back as shown text, not only as
                ' stored values.
                Assert.Equal({"100", "200"}, App.frmVolumes.dgvDci.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).FormattedValue)))
                Assert.Equal("5", App.frmVolumes.TextBoxPourcent.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavesTheVolumeStillBeingTypedWhenNextIsClicked()
        NewList("Volume en cours", "Cisplatine", "Paclitaxel")
        Run(Sub()
                Click(App.frmDci.LabelCaracteristique)
                Dim Grid As DataGridView = App.frmVolumes.dgvDci
                Type(Grid, 0, 1, "100")
                ' This cell is left in edit mode with 200 not yet committed.
                Grid.CurrentCell = Grid.Rows(1).Cells(1)
                Grid.BeginEdit(True)
                Grid.EditingControl.Text = "200"
                ' Next must commit the pending edit before saving, or the second row would be
                ' saved empty.
                Click(App.frmVolumes.PictureBoxEtapeSuiv)
                Assert.Same(App.frmTarifications, Center())
            End Sub)
        Assert.Equal({"100", "200"}, SavedRows("Specifications.xml").Select(Function(r) CStr(r("C1"))))
    End Sub

    <Fact>
    Public Sub KeepsTheUserOnTheScreenForAnEmptyCellOrABadFilter()
        NewList("Volumes erronés", "Cisplatine", "Paclitaxel")
        ' One volume for two rows leaves a cell empty.
        Assert.Equal("Veuillez compléter l'ensemble du tableau.", EnterVolumes("2", 100).Single())
        ' Both 0 and a non-number fall outside 1 to 100 and give the same message.
        Assert.Equal("La valeur du filtre doit être comprise entre 1 et 100", EnterVolumes("0", 100, 100).Single())
        Assert.Equal("La valeur du filtre doit être comprise entre 1 et 100", EnterVolumes("cent", 100, 100).Single())
        ' With equal volumes of 100, a filter of 60 leaves no DCI.
        Assert.Equal("Le pourcentage de filtrage choisi ne permet pas de sélectionner de DCI", EnterVolumes("60", 100, 100).Single())
        Run(Sub() Assert.Same(App.frmVolumes, Center()))
    End Sub
End Class

Public Class Job12Prices
    <Fact>
    Public Sub ComputesThePricePerMgAndForATypicalPatient()
        NewList("Prix", "Cisplatine", "Paclitaxel")
        EnterVolumes("2", 100, 200)
        Run(Sub()
                EnterPrices()
                Dim T As DataTable = App.Specifications.DataCopy
                ' Row 0 comes from EnterPrices as 45 for 60 mg, so 0.75 per mg; 127.5 is 0.75 ×
                ' 170 mg, the dose derived from 100 mg/m².
                Assert.Equal(0.75, CDbl(T.Rows(0)("C4")))
                Assert.Equal(127.5, CDbl(T.Rows(0)("C7")))
                ' Row 1 comes from EnterPrices as 10 for 100 mg, so 0.1 per mg; 14 is 0.1 × 140
                ' mg, the dose derived from 2 mg/kg.
                Assert.Equal(0.1, CDbl(T.Rows(1)("C4")))
                Assert.Equal(14.0, CDbl(T.Rows(1)("C7")))
                ' A corrected price per pack carries on to the price for a typical patient.
                Type(App.frmTarifications.dgvDci, 0, 2, "60")
                ' 60 for 60 mg makes 1 per mg, so C7 becomes 1 × 170.
                Assert.Equal(170.0, CDbl(T.Rows(0)("C7")))
            End Sub)
        Dim Pages As New List(Of Image)
        Answering(Sub() Click(App.frmTarifications.PictureBoxPrint), Preview(Pages))
        Assert.True(Drawn(Pages.Single(), AddressOf Dark))
        Run(Sub()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                Assert.Same(App.frmManipulations, Center())
            End Sub)
        ' The corrected 170 is the value saved, not the first 127.5.
        Assert.Equal({"170", "14"}, SavedRows("Specifications.xml").Select(Function(r) CStr(r("C7"))))
    End Sub

    <Fact>
    Public Sub RefusesAnIncompleteTable()
        NewList("Prix incomplets", "Cisplatine", "Paclitaxel")
        EnterVolumes("2", 100, 200)
        Run(Sub()
                ' EnterPrices(1) leaves row 1's stability cell empty.
                EnterPrices(1)
            End Sub)
        Dim Texts = Answering(Sub() Click(App.frmTarifications.PictureBoxEtapeSuiv), DialogResult.OK)
        Assert.Equal("Veuillez compléter l'ensemble du tableau.", Texts.Single())
        Run(Sub() Assert.Same(App.frmTarifications, Center()))
    End Sub
End Class

Public Class Job13Handling
    <Fact>
    Public Sub SavesOneMarkPerDciAndRefusesADciWithout()
        NewList("Manipulation", "Cisplatine", "Paclitaxel")
        EnterVolumes("2", 100, 200)
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                ' Only row 0 is marked, so the next step must be refused.
                Mark(App.frmManipulations.dgvDci, 0, 13)
            End Sub)
        Dim Texts = Answering(Sub() Click(App.frmManipulations.PictureBoxEtapeSuiv), DialogResult.OK)
        Assert.Equal("Veuillez cocher une réponse par DCI.", Texts.Single())
        Run(Sub()
                Assert.Same(App.frmManipulations, Center())
                Mark(App.frmManipulations.dgvDci, 1, 10)
            End Sub)
        Dim Pages As New List(Of Image)
        Answering(Sub() Click(App.frmManipulations.PictureBoxPrint), Preview(Pages))
        ' The table is centred on the paper: as much blank on its left as on its right.
        Dim Picture As New Bitmap(Pages.Single())
        ' These are the x positions of columns holding any dark pixel, testing every other row;
        ' the first and last give the inked span.
        Dim Inked = Enumerable.Range(0, Picture.Width).Where(Function(x) Enumerable.Range(0, Picture.Height \ 2).Any(Function(y) Dark(Picture.GetPixel(x, 2 * y)))).ToList()
        ' The left blank minus the right blank must be within 10 pixels.
        Assert.InRange(Inked.First() - (Picture.Width - 1 - Inked.Last()), -10, 10)
        Run(Sub()
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                Assert.Same(App.frmRepetitivites, Center())
            End Sub)
        ' Of C10 to C14, each saved row holds X in exactly one column, the one marked; Single
        ' throws if there is none or more than one.
        Assert.Equal({"C13", "C10"}, SavedRows("Specifications.xml").Select(Function(r) Enumerable.Range(10, 5).Select(Function(c) "C" & c).Single(Function(c) CStr(r(c)) = "X")))
    End Sub
End Class

Public Class Job14Repetitiveness
    <Fact>
    Public Sub SavesOuiOrNonAndScoresTheDciAndRefusesADciWithout()
        NewList("Répétitivité", "Cisplatine", "Paclitaxel", "Gemcitabine")
        ' The criteria are judged first because the results screen reached at the end needs them.
        Judge(2, 2, 2, 2, 2, 2, 2)
        EnterVolumes("2", 100, 200, 300)
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                For r As Integer = 0 To 2
                    Mark(App.frmManipulations.dgvDci, r, 11)
                Next
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                ' Column 15 is Oui and column 16 is Non, as the saved X| and |X show.
                Mark(App.frmRepetitivites.dgvDci, 0, 15)
                Mark(App.frmRepetitivites.dgvDci, 1, 16)
            End Sub)
        Dim Pages As New List(Of Image)
        Answering(Sub() Click(App.frmRepetitivites.PictureBoxPrint), Preview(Pages))
        Assert.True(Drawn(Pages.Single(), AddressOf Dark))
        ' Row 2 still has no mark, so next is refused.
        Dim Texts = Answering(Sub() Click(App.frmRepetitivites.PictureBoxEtapeSuiv), DialogResult.OK)
        Assert.Equal("Veuillez cocher une réponse par DCI.", Texts.Single())
        Run(Sub()
                Assert.Same(App.frmRepetitivites, Center())
                Mark(App.frmRepetitivites.dgvDci, 2, 16)
                Click(App.frmRepetitivites.PictureBoxEtapeSuiv)
                Assert.Same(App.frmResultats, Center())
                ' Oui against two Non: 1/9 against 9 in each pair.
                Dim Scores = App.Specifications.TableResultats.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("RepetitiviteDose"))).ToArray()
                ' Oui weighs 1 against 9 for each Non, so its share is 1/19 ≈ 0.0526 and each Non
                ' gets 9/19.
                Assert.Equal(0.0526, Scores(0), 4)
                Assert.Equal(Scores(1), Scores(2), 9)
                Assert.Equal(1.0, Scores.Sum(), 9)
            End Sub)
        Assert.Equal({"X|", "|X", "|X"}, SavedRows("Specifications.xml").Select(Function(r) r("C15") & "|" & r("C16")))
    End Sub

    <Fact>
    Public Sub KeepsTheMarksOfEachScreenWhileRowsAreClickedOnTheOther()
        FillAll("Répétitivité revue")
        Run(Sub()
                Click(App.frmResultats.PictureBoxEtapePrec)
                ' Both Mark calls in this test click cells FillAll had already marked (row 2
                ' column 16, row 0 column 10), so the saved marks must come out as FillAll left
                ' them.
                Mark(App.frmRepetitivites.dgvDci, 2, 16)
                Click(App.frmRepetitivites.PictureBoxEtapePrec)
                Mark(App.frmManipulations.dgvDci, 0, 10)
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                Click(App.frmRepetitivites.PictureBoxEtapeSuiv)
                Assert.Same(App.frmResultats, Center())
            End Sub)
        Dim Saved = SavedRows("Specifications.xml")
        Assert.Equal({"C10", "C12", "C14"}, Saved.Select(Function(r) Enumerable.Range(10, 5).Select(Function(c) "C" & c).Single(Function(c) CStr(r(c)) = "X")))
        Assert.Equal({"X|", "|X", "|X"}, Saved.Select(Function(r) r("C15") & "|" & r("C16")))
    End Sub
End Class
