''' <summary>
''' Checks the results screen and its rules. The ranking, percent labels and bar images of
''' frmResultats.dgvBar are checked against Share, which recomputes each DCI's score from the
''' criteria weights. Other tests check the refusals that send the user to a screen still to fill
''' in, printing ranks over several pages through the screen's own handler, and the comparison of
''' two DCI in frmCompare. Most tests start from FillAll, which ends on the results; the others fill
''' the screens step by step to leave one gap. Message boxes are answered with a DialogResult, and
''' the colour, preview and comparison windows with an Action(Of Form).
''' </summary>
Public Class Job15Results
    <Fact>
    Public Sub RanksTheDciInPercentWithBarsContrastAndColour()
        FillAll("Résultats")
        Dim Pages As New List(Of Image)
        Run(Sub()
                Assert.Same(App.frmResultats, Center())
                ' Column 0 is skipped because Share reads only columns 1 to 6; each score column
                ' must sum to 1 over the DCI.
                For Each Column As DataColumn In App.Specifications.TableResultats.Columns.Cast(Of DataColumn)().Skip(1)
                    Assert.Equal(1.0, App.Specifications.TableResultats.Rows.Cast(Of DataRow)().Sum(Function(r) CDbl(r(Column))), 9)
                Next
                Dim Grid As DataGridView = App.frmResultats.dgvBar
                ' The bar grid orders the DCI differently from the list (Cisplatine, Paclitaxel,
                ' Gemcitabine), and row r of the grid must match row r of TableResultats.
                Assert.Equal({"Cisplatine", "Gemcitabine", "Paclitaxel"}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("C3").Value)))
                For r As Integer = 0 To 2
                    ' The total share is rounded to one decimal, so a share of 41.26 shows as 41.3
                    ' followed by a space and a percent sign.
                    Assert.Equal(Format(Math.Round(Share(r, -1), 1), "0.0") & " %", Grid.Rows(r).Cells("C4").Value)
                Next

                ' The DCI with the lowest share has the shortest bar, so blank pixels are sure to
                ' lie past its end.
                Dim Low As Integer = Enumerable.Range(0, 3).OrderBy(Function(r) Share(r, -1)).First()
                ' The alpha of the bar's first pixel is taken before the track bar moves, to
                ' compare against after.
                Dim Before As Integer = CType(Grid.Rows(Low).Cells("C5").Value, Bitmap).GetPixel(0, 0).A
                App.frmResultats.TrackBarGraph.Value = 70
                Dim Bar As Bitmap = CType(Grid.Rows(Low).Cells("C5").Value, Bitmap)
                Assert.True(Bar.GetPixel(0, 0).A > Before)
                ' Past the bar's end, at share % of the width plus 2 pixels, the bitmap stays
                ' fully transparent; for example a 20 % share in a 200-pixel bitmap is checked at
                ' x = 42.
                Assert.Equal(0, Bar.GetPixel(CInt(Share(Low, -1) * Bar.Width / 100) + 2, 0).A)
            End Sub)

        Dim Choose As Action(Of Form) = Sub(f)
                                            ' The colour dialog's window keeps its ColorDialog in
                                            ' the private field owner; setting Color there and
                                            ' closing with OK stands in for the user's choice.
                                            CType(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ColorDialog).Color = Color.SeaGreen
                                            f.DialogResult = DialogResult.OK
                                        End Sub
        Answering(Sub() Click(App.frmResultats.LabelColor), Choose)
        Run(Sub()
                ' The chosen colour is stored in the settings, which Job17Close later expects to
                ' find saved.
                Assert.Equal(Color.SeaGreen.ToArgb(), Global.LorriZo.My.MySettings.Default.GraphBarColor.ToArgb())
                Dim Bar As Bitmap = CType(App.frmResultats.dgvBar.Rows(0).Cells("C5").Value, Bitmap)
                Assert.Equal(Color.SeaGreen.G, Bar.GetPixel(0, 0).G)
            End Sub)

        Answering(Sub() Click(App.frmResultats.PictureBox1), Preview(Pages))
        ' The printed page must carry the chosen green with its red channel.
        Assert.True(Drawn(Pages.Single(), Function(c) c.G = Color.SeaGreen.G AndAlso c.R = Color.SeaGreen.R))
    End Sub

    <Fact>
    Public Sub SendsToTheScreenToFillInWhenCriteriaOrCharacteristicsAreMissing()
        NewList("Résultats incomplets", "Cisplatine", "Paclitaxel")
        ' No keeps the DCI screen; Yes, below, opens the unfilled criteria screen.
        Dim Texts = Answering(Sub() Click(App.frmDci.LabelResultat), DialogResult.No)
        Assert.StartsWith("La rubrique ""Jugement des critères de fabrication"" n'est pas correctement renseignée", Texts.Single())
        Run(Sub() Assert.Same(App.frmDci, Center()))
        Answering(Sub() Click(App.frmDci.LabelResultat), DialogResult.Yes)
        Run(Sub() Assert.Same(App.frmCriteras, Center()))

        Judge(2, 2, 2, 2, 2, 2, 2)
        ' With the criteria judged, the next refusal is about the characteristics, and Yes opens
        ' the volumes screen.
        Run(Sub() MainForm().ShowFormDci())
        Texts = Answering(Sub() Click(App.frmDci.LabelResultat), DialogResult.Yes)
        Assert.StartsWith("La rubrique ""Caractéristiques des DCI"" n'est pas correctement renseignée", Texts.Single())
        Run(Sub() Assert.Same(App.frmVolumes, Center()))
    End Sub
End Class

Public Class Job15ResultsRules
    <Fact>
    Public Sub RefusesTheResultsWhileADciLacksARepetitivenessMark()
        NewList("Marque manquante", "Cisplatine", "Paclitaxel")
        Judge(2, 2, 2, 2, 2, 2, 2)
        EnterVolumes("2", 100, 200)
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                Mark(App.frmManipulations.dgvDci, 0, 11)
                Mark(App.frmManipulations.dgvDci, 1, 12)
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                ' Only row 0 gets a repetitiveness mark before leaving through the summary.
                Mark(App.frmRepetitivites.dgvDci, 0, 16)
                Click(App.frmRepetitivites.PictureBoxEtapePrec)
                Click(MainForm().PictureBoxSommaire)
            End Sub)
        Dim Texts = Answering(Sub() Click(App.frmDci.LabelResultat), DialogResult.No)
        ' A missing repetitiveness mark is reported under the characteristics heading.
        Assert.StartsWith("La rubrique ""Caractéristiques des DCI""", Texts.Single())
    End Sub

    ''' <summary>
    ''' Prints the results through the screen's own PrintPage handler, twice, stopping at ten pages;
    ''' the handler sets each bar it prints to 100 dpi, so a bar still at 96 dpi is a rank left out,
    ''' and the bars set on a page are the ranks printed on it.
    ''' </summary>
    <Fact>
    Public Sub PrintsEveryRankOnceOverSeveralPagesEachTime()
        ' 55 DCI give more ranks than fit on one page.
        Dim Names() As String = Enumerable.Range(1, 55).Select(Function(i) "DCI " & i.ToString("00")).ToArray()
        NewList("Résultats longs", Names)
        Judge(0, 1, 2, 3, 4, 1, 3)
        ' With equal volumes and a filter of 1, all 55 DCI stay, as the bar count below checks.
        EnterVolumes("1", Names.Select(Function(n) CObj(100)).ToArray())
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                For r As Integer = 0 To Names.Length - 1
                    Mark(App.frmManipulations.dgvDci, r, 10)
                Next
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                For r As Integer = 0 To Names.Length - 1
                    Mark(App.frmRepetitivites.dgvDci, r, 15)
                Next
                Click(App.frmRepetitivites.PictureBoxEtapeSuiv)
                Dim Bars = App.frmResultats.dgvBar.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.Cells("C5").Value, Bitmap)).ToList()
                Assert.Equal(Names.Length, Bars.Count)
                ' The handler is private, so it is reached by reflection and bound to frmResultats
                ' as a delegate.
                Dim Handler As MethodInfo = GetType(frmResultats).GetMethod("printDoc_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
                For Each Time As Integer In {1, 2}
                    ' Bars are reset to 96 dpi before each round, so the second print is judged on
                    ' its own.
                    Bars.ForEach(Sub(b) b.SetResolution(96, 96))
                    Dim Document As New Printing.PrintDocument With {.PrintController = New Printing.PreviewPrintController}
                    Dim Pages As Integer = 0
                    ' The screen's handler is added before the counting one, so on each page the
                    ' counter sees the bars that page has just set.
                    AddHandler Document.PrintPage, CType([Delegate].CreateDelegate(GetType(Printing.PrintPageEventHandler), App.frmResultats, Handler), Printing.PrintPageEventHandler)
                    Dim Printed As Integer = 0
                    AddHandler Document.PrintPage, Sub(s, e)
                                                       Pages += 1
                                                       ' Done minus Printed is the number of ranks drawn on
                                                       ' this page.
                                                       Dim Done As Integer = Bars.Where(Function(b) b.HorizontalResolution = 100).Count()
                                                       ' The ranks are 27 apart from y = 200: none may pass the paper's bottom.
                                                       Assert.InRange(200 + 27 * (Done - Printed), 0, e.PageBounds.Bottom)
                                                       Printed = Done
                                                       ' Stopping at ten pages keeps a handler that never
                                                       ' clears HasMorePages from looping for ever.
                                                       If Pages = 10 Then e.HasMorePages = False
                                                   End Sub
                    Document.Print()
                    ' At least two pages are needed, and fewer than ten shows the cap did not cut
                    ' the print short.
                    Assert.InRange(Pages, 2, 9)
                    Assert.All(Bars, Sub(b) Assert.Equal(100.0F, b.HorizontalResolution))
                Next
            End Sub)
    End Sub
End Class

Public Class Job16Compare
    ''' <summary>
    ''' A user's click on a check cell raises both events, so both are raised here.
    ''' </summary>
    Private Shared Sub Check(ByVal Column As Integer, ByVal Row As Integer)
        Dim Args As New DataGridViewCellEventArgs(Column, Row)
        Raise(App.frmResultats.dgvBar, "OnCellClick", Args)
        Raise(App.frmResultats.dgvBar, "OnCellContentClick", Args)
    End Sub

    <Fact>
    Public Sub ShowsTheGroupsOfTwoDciAndRefusesTheSameTwiceOrLessThanTwo()
        FillAll("Comparaison")
        Dim Texts = Answering(Sub()
                                  Click(App.frmResultats.PictureBoxComparaison)
                                  ' The first comparison runs with nothing checked; then two
                                  ' columns of the same row name one DCI twice.
                                  Check(0, 0)
                                  Check(1, 0)
                                  Click(App.frmResultats.PictureBoxComparaison)
                              End Sub, DialogResult.OK, DialogResult.OK)
        Assert.Equal({"Vous devez selectionner 2 DCI ...", "Vous devez selectionner 2 DCI distinctes ..."}, Texts)

        Dim Shown As New List(Of String)
        Dim Pages As New List(Of Image)
        ' Reads both sides' name and four percent labels from the compare window, then prints it
        ' and closes it.
        Dim Look As Action(Of Form) = Sub(f)
                                          Dim C As frmCompare = CType(f, frmCompare)
                                          Shown.AddRange({C.LabelLeft.Text, C.LabelPourcent11.Text, C.LabelPourcent12.Text, C.LabelPourcent13.Text, C.LabelPourcent14.Text,
                                                          C.LabelRight.Text, C.LabelPourcent21.Text, C.LabelPourcent22.Text, C.LabelPourcent23.Text, C.LabelPourcent24.Text})
                                          Click(C.PictureBoxPrint)
                                          Click(C.PictureBoxClose)
                                      End Sub
        Answering(Sub()
                      Check(1, 2)
                      Click(App.frmResultats.PictureBoxComparaison)
                  End Sub, Look, Preview(Pages))
        Run(Sub()
                Dim Expected As New List(Of String)
                For Each Row As Integer In {0, 2}
                    ' Grid rows 0 and 2 hold Cisplatine and Paclitaxel, as checked in the ranking
                    ' test.
                    Expected.Add(If(Row = 0, "1. Cisplatine", "2. Paclitaxel"))
                    ' Groups 0, 1 and 2 come first and -1, the total, comes last, matching the
                    ' four labels on each side.
                    For Each Group As Integer In {0, 1, 2, -1}
                        Expected.Add(Format(Math.Round(Share(Row, Group), 1), "0.0") & " %")
                    Next
                Next
                Assert.Equal(Expected, Shown)
            End Sub)
        ' The printed comparison must hold a pixel whose red and green are both under 150.
        Assert.True(Drawn(Pages.Single(), Function(c) c.R < 150 AndAlso c.G < 150))
    End Sub
End Class
