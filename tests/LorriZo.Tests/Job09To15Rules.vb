''' <summary>
''' Pins the scoring rules one at a time. The criteria and scoring cases build Criteras or
''' Specifications objects directly and call Populate, while the price and mark cases go through
''' frmTarifications, frmManipulations and frmRepetitivites. Answer codes become reciprocal ratios
''' in niveauI, and a group with no mark counts as a missing value. ScoreOfA turns each criterion's
''' thresholds into one score for the first of two DCI, so each threshold case can be checked as a
''' single number.
''' </summary>
Public Class Job09CriteriaRules
    <Theory>
    <InlineData(0, 9.0)>
    <InlineData(1, 5.0)>
    <InlineData(2, 1.0)>
    <InlineData(3, 0.2)>
    <InlineData(4, 1 / 9)>
    Public Sub TurnsEachAnswerCodeIntoAReciprocalPair(ByVal Code As Integer, ByVal Value As Double)
        Run(Sub()
                Dim C As New Criteras
                ' Clearing first leaves the single answer row as the only input to Populate.
                C.DataSource.Rows.Clear()
                C.DataSource.Rows.Add("cboClientNature", Code.ToString(), "", "")
                C.Populate()
                Assert.Equal(0, C.ErrorCount)
                ' Code 1, for example, puts 5 at (0,1) and 1/5 = 0.2 at (1,0), so both halves of
                ' the pair come from one answer.
                Assert.Equal(Value, C.niveauI(0, 1), 9)
                Assert.Equal(1 / Value, C.niveauI(1, 0), 9)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavesTheCellsForNoAnswerAndCountsAnErrorWithoutAnswers()
        Run(Sub()
                Dim C As New Criteras
                C.DataSource.Rows.Clear()
                C.DataSource.Rows.Add("cboClientNature", "-1", "0", "0")
                ' A sentinel 7 shows whether Populate writes the cell.
                C.niveauI(0, 1) = 7
                C.Populate()
                Assert.Equal(0, C.ErrorCount)
                Assert.Equal(7.0, C.niveauI(0, 1))
                C.DataSource.Rows.Clear()
                ' With no answers at all, Populate counts exactly one error.
                C.Populate()
                Assert.Equal(1, C.ErrorCount)
            End Sub)
    End Sub
End Class

Public Class Job12PriceRules
    <Fact>
    Public Sub ADoseInTheOtherUnitClearsTheFirstAndPricesPerKg()
        NewList("Prix par kg", "Cisplatine", "Paclitaxel")
        EnterVolumes("2", 100, 200)
        Run(Sub()
                EnterPrices()
                ' Typing 2 in grid column 6 of row 0 must clear C5 and leave C7 at 105.
                Type(App.frmTarifications.dgvDci, 0, 6, "2")
                Dim Row As DataRow = App.Specifications.DataCopy.Rows(0)
                Assert.True(IsDBNull(Row("C5")))
                Assert.Equal(105.0, CDbl(Row("C7")))
            End Sub)
    End Sub
End Class

Public Class Job13MarkRules
    <Fact>
    Public Sub EachRowKeepsOnlyItsLastMarkAndTheNameColumnMarksNothing()
        NewList("Marques", "Cisplatine", "Paclitaxel")
        EnterVolumes("2", 100, 200)
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                Dim Row As DataRow = App.Specifications.DataCopy.Rows(0)
                ' Marking 10 then 13 in row 0 leaves only 13, and marking the name column 0
                ' changes nothing.
                Mark(App.frmManipulations.dgvDci, 0, 10)
                Mark(App.frmManipulations.dgvDci, 0, 13)
                Mark(App.frmManipulations.dgvDci, 0, 0)
                Assert.Equal({"", "", "", "X", ""}, Enumerable.Range(10, 5).Select(Function(c) CStr(Row(c))))
                Mark(App.frmManipulations.dgvDci, 1, 11)
                Click(App.frmManipulations.PictureBoxEtapeSuiv)

                Row = App.Specifications.DataCopy.Rows(0)
                Mark(App.frmRepetitivites.dgvDci, 0, 16)
                Mark(App.frmRepetitivites.dgvDci, 0, 15)
                Mark(App.frmRepetitivites.dgvDci, 0, 0)
                ' The same rule holds on the yes/no pair: 16 then 15 leaves only C15.
                Assert.Equal({"X", ""}, {CStr(Row(15)), CStr(Row(16))})
            End Sub)
    End Sub
End Class

Public Class Job15ScoringRules
    ''' <summary>
    ''' Scores two DCI, A and B, that are alike but in Column, and returns A's score for Result.
    ''' For marks, A and B name the column marked "X" (C10 … C14 difficulty, C15 Oui, C16 Non).
    ''' </summary>
    Private Shared Function ScoreOfA(ByVal Column As String, ByVal A As Object, ByVal B As Object, ByVal Result As String) As Double
        Dim Score As Double
        Run(Sub()
                Dim S As New Specifications
                S.DataSource.Rows.Clear()
                For Each Name As String In {"A", "B"}
                    Dim Value As Object = If(Name = "A", A, B)
                    Dim Row As DataRow = S.DataSource.NewRow()
                    Row("DCI") = Name
                    ' Both rows share C1 = 10, 1 in C2 to C9 and the marks C10 and C15, so only
                    ' Column differs and every other criterion ties.
                    Row("C1") = 10
                    For c As Integer = 2 To 9
                        Row(c) = 1
                    Next
                    Row("C10") = "X"
                    Row("C15") = "X"
                    If Column = "Marks" Then
                        Row("C10") = ""
                        Row("C15") = ""
                        Row(CStr(Value)) = "X"
                        ' Keeps one mark per group: a difficulty mark, C10 to C14, sorts below
                        ' "C15" as a string and gets C15 as its yes/no mark, while C15 or C16 gets
                        ' C10; "C16" < "C15" is False.
                        If CStr(Value) < "C15" Then Row("C15") = "X" Else Row("C10") = "X"
                    Else
                        Row(Column) = Value
                    End If
                    S.DataSource.Rows.Add(Row)
                Next
                S.Populate()
                Assert.Equal(0, S.ErrorCount)
                ' Row 0 of TableResultats is read as A's score.
                Score = CDbl(S.TableResultats.Rows(0)(Result))
            End Sub)
        Return Score
    End Function

    ''' <summary>
    ''' An empty mark is no missing value, but a DCI with no "X" among C10–C14, or none in C15–C16,
    ''' has one.
    ''' </summary>
    <Theory>
    <InlineData("C10")>
    <InlineData("C15")>
    Public Sub CountsADciWithoutAMarkInAGroupAsMissing(ByVal Column As String)
        Run(Sub()
                Dim S As New Specifications
                S.DataSource.Rows.Clear()
                ' Both rows start complete, with one X among C10 to C14 and one in C15 to C16.
                S.DataSource.Rows.Add("A", 10, 1, 1, 1, 1, 1, 1, 1, 1, "X", "", "", "", "", "X", "", "1")
                S.DataSource.Rows.Add("B", 10, 1, 1, 1, 1, 1, 1, 1, 1, "X", "", "", "", "", "X", "", "1")
                ' Blanking B's only mark in one group must give exactly one missing value.
                S.DataSource.Rows(1)(Column) = ""
                S.Populate()
                Assert.Equal(1, S.ErrorCount)
            End Sub)
    End Sub

    ''' <summary>
    ''' With two DCI, a preference p for A over B gives A the score p / (p + 1).
    ''' </summary>
    <Theory>
    <InlineData("C1", 12, 10, "VolFab", 1)>
    <InlineData("C1", 15, 10, "VolFab", 3)>
    <InlineData("C1", 20, 10, "VolFab", 5)>
    <InlineData("C1", 25, 10, "VolFab", 7)>
    <InlineData("C1", 26, 10, "VolFab", 9)>
    <InlineData("C1", 10, 20, "VolFab", 0.2)>
    <InlineData("C9", 2, 1, "HorizonPrescription", 1)>
    <InlineData("C9", 3, 1, "HorizonPrescription", 3)>
    <InlineData("C9", 4, 1, "HorizonPrescription", 5)>
    <InlineData("C9", 6, 1, "HorizonPrescription", 7)>
    <InlineData("C9", 7, 1, "HorizonPrescription", 9)>
    <InlineData("C9", 1, 4, "HorizonPrescription", 0.2)>
    <InlineData("C8", 2, 1, "Stabilite", 1)>
    <InlineData("C8", 3, 1, "Stabilite", 3)>
    <InlineData("C8", 5, 1, "Stabilite", 5)>
    <InlineData("C8", 9, 1, "Stabilite", 7)>
    <InlineData("C8", 10, 1, "Stabilite", 9)>
    <InlineData("C8", 1, 5, "Stabilite", 0.2)>
    <InlineData("C7", 10, 35, "Prix", 1)>
    <InlineData("C7", 10, 36, "Prix", 3)>
    <InlineData("C7", 10, 110, "Prix", 5)>
    <InlineData("C7", 10, 310, "Prix", 7)>
    <InlineData("C7", 10, 311, "Prix", 9)>
    <InlineData("C7", 110, 10, "Prix", 0.2)>
    <InlineData("Marks", "C11", "C11", "DifficulteManipulation", 1)>
    <InlineData("Marks", "C11", "C10", "DifficulteManipulation", 3)>
    <InlineData("Marks", "C12", "C10", "DifficulteManipulation", 5)>
    <InlineData("Marks", "C13", "C10", "DifficulteManipulation", 7)>
    <InlineData("Marks", "C14", "C10", "DifficulteManipulation", 9)>
    <InlineData("Marks", "C10", "C11", "DifficulteManipulation", 1 / 3)>
    <InlineData("Marks", "C16", "C16", "RepetitiviteDose", 1)>
    <InlineData("Marks", "C16", "C15", "RepetitiviteDose", 9)>
    <InlineData("Marks", "C15", "C16", "RepetitiviteDose", 1 / 9)>
    Public Sub PrefersADciByTheThresholdsOfEachCriterion(ByVal Column As String, ByVal A As Object, ByVal B As Object, ByVal Result As String, ByVal Preference As Double)
        ' Normalising the 2 x 2 matrix [1, p; 1/p, 1] gives p/(p+1) in both columns of A's row; p
        ' = 3 gives 0.75, p = 0.2 gives about 0.1667. The data shows C1, C8 and C9 favour the
        ' larger value and C7 the smaller (10 against 36 gives 3), that a later difficulty mark
        ' beats C10, and that C16 beats C15 at 9.
        Assert.Equal(Preference / (Preference + 1), ScoreOfA(Column, A, B, Result), 9)
    End Sub
End Class
