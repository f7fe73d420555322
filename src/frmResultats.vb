''' <summary>
''' Shows a percentage and a coloured bar image for each DCI row in the dgvBar grid, and lets the
''' user print the grid, compare two chosen rows, and change the bar colour or contrast.
''' PopulateResults passes the criteria table and the level-III table to Calcresult. Calcresult
''' weights each row's level-III scores by a level-1 × level-2 coefficient, fills dtResult and
''' MaxPourcent, then calls PaintBars. PaintBars draws every row again through ShowProgressBar, both
''' at first display and whenever the trackbar or colour changes. The two image columns record one
''' chosen row each in Checks, which the comparison click hands to Calccomparaison to fill dtComp.
''' Printing walks the grid rows, using the fields p and count to resume between PrintPage calls.
''' </summary>
Public Class frmResultats

    Private blnFormLoaded As Boolean = False
    Private dtCrit As DataTable
    Private dtNivIII As DataTable
    ''' <summary>
    ''' One row per level-III row, with a DCI column and a Résultat column holding a percentage
    ''' rounded to 2 decimals; the columns are added only on the first Calcresult run.
    ''' </summary>
    Private dtResult As New DataTable("Résultats globals")
    ''' <summary>
    ''' Four fixed criteria rows and three columns, built on the first comparison and reused: later
    ''' comparisons overwrite the values and rename the two result columns.
    ''' </summary>
    Private dtComp As New DataTable
    ''' <summary>
    ''' Once True, Calcresult skips all its computing, so dtResult and MaxPourcent are built a
    ''' single time per form instance.
    ''' </summary>
    Private passageCalc As Boolean = False
    Private passageradiobutton As Boolean = False
    Private passageCompCalc As Boolean = False

    Private groupbox1 As New GroupBox
    Private groupbox2 As New GroupBox

    Dim objColorArray(132) As Brush '     ' Used to create a set of images to display in
    Dim ImgBarProgress As Image '      ' color bars acording to values in the DB.
    '-------------------------------------------
    ' Event declaration to notify the calling form.
    Public Event ShowBackForm()

    ''' <summary>
    ''' Maps the selection column index as a string ("0" or "1") to the grid row chosen in that
    ''' column; -1 means no row is chosen yet.
    ''' </summary>
    Private Checks As Hashtable
    Private ColumnIndex As Integer
    Private RowIndex As Integer
    Private ZoomFactor As Integer = 1
    ''' <summary>
    ''' Largest unrounded percentage in dtResult; each bar's transparency is set from how far its
    ''' value lies below this maximum.
    ''' </summary>
    Private MaxPourcent As Double = 0
    Private printFont As Font = New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' Lines already printed on the current page, compared with linesPerPage before each row is
    ''' drawn.
    ''' </summary>
    Private count As Integer = 1
    ''' <summary>
    ''' Grid row that the next printed page starts from.
    ''' </summary>
    Private p As Short = 0
    '-------------------------------------------
    ' Propriété: PopulateResults
    ' Description: résultats final
    Public Sub PopulateResults()
        ' The returned table is not used here, because Calcresult fills and paints the grid
        ' itself.
        Calcresult(App.Criteras.TableCriteres, App.Specifications.TableResultats)

    End Sub

    ' Propriété: PaintBars
    ' Description: Méthode de peindre les barres
    Private Sub PaintBars()

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer
            ' dtResult row i is drawn into grid row i; when reached through PopulateResults, both
            ' are built in order from the same results table.
            For i = 0 To dtResult.Rows.Count - 1
                ShowProgressBar(i, CDbl(dtResult.Rows(i).Item("Résultat")), ZoomFactor)
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ' Propriété: ShowProgressBar
    ' Description: Méthode qui affiche la barre de la progression dans le Datagridview
    Private Sub ShowProgressBar(ByVal RowIndex As Integer, ByVal Value As Double, ByVal Zoom As Integer)
        Try
            ' Painting starts from the bar resource image; only the pixels from 0 to pos × Zoom −
            ' 1 are recoloured, so the rest of the image keeps its background.
            Dim barProgress As Bitmap = My.Resources.barre500                  ' Initialize the image.
            ' Maps the percentage to a pixel count, e.g. Value 40 on a 200-pixel-wide image gives
            ' pos 80.
            Dim pos As Integer = CInt(Value * barProgress.Width / 100)         ' Calculate position in the image that defines the percentage displayed.
            ' Distance below the maximum, scaled by 100 / trackbar value. Example: MaxPourcent 60,
            ' Value 40, trackbar 15 gives 400 − 266.67 = 133.33, so 133, and the alpha becomes 255
            ' − 133 = 122. Larger trackbar values shrink this gap, so the bars look more alike.
            Dim ContrastValue As Integer = CInt((MaxPourcent * 100 / TrackBarGraph.Value) - (Value * 100 / TrackBarGraph.Value))


            ' Capping at 250 keeps the alpha at least 5, so the weakest bar stays faintly visible;
            ' the top row has a gap of 0 and full alpha 255.
            If ContrastValue >= 255 Then ContrastValue = 250

            Dim ColorContrast As Integer = 255 - ContrastValue

            If ColorContrast > 255 Then ColorContrast = 255                    ' If > 255, set to 255.
            ' Keeps the RGB of the saved setting and only replaces its alpha.
            Dim barColor As Color = Color.FromArgb(ColorContrast, My.Settings.GraphBarColor)

            ' Fills whole pixel columns. At zoom 1, a value of 100 covers the full image width.
            For x As Integer = 0 To pos * Zoom - 1                                        ' Loop and change the pixels until 'pos' value is reached.
                For y As Integer = 0 To barProgress.Height - 1
                    barProgress.SetPixel(x, y, barColor)
                Next
            Next
            ' Percentage text, e.g. 37.46 is shown as "37.5 %".
            dgvBar.Rows.Item(RowIndex).Cells("C4").Value = Format(Math.Round(Value, 1), "0.0") & " %"
            ' The old image is read before the cell is overwritten, because afterwards its
            ' reference would be lost and it could not be disposed.
            Dim OldBar As Object = dgvBar.Rows.Item(RowIndex).Cells("C5").Value
            dgvBar.Rows.Item(RowIndex).Cells("C5").Value = barProgress
            ' The bar it replaces is shown no more.
            If TypeOf OldBar Is Bitmap Then CType(OldBar, Bitmap).Dispose()

            '----------------------------------------------------
            '       *** In a datagridview... ***
            '  Assign the img created to an image column in the DGV
            '  and you get a small 'image' progressbar.
            '----------------------------------------------------

        Catch ex As ArgumentException
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    '-------------------------------------------
    ' Propriété: BuildDciGrid
    ' Description: Construire la première colonne DCI
    Private Sub BuildDciGrid()
        'Définimos nous colonnes :
        'construction de la table pour construire la grille
        Dim DtDciForGrid As New DataTable
        ''construction de la colonne DCI
        DtDciForGrid.Columns.Add(New DataColumn("C3"))


        'Ajout des lignes et des données à notre DataTable 
        For i As Integer = 0 To App.Specifications.TableResultats.Rows.Count - 1
            ' One grid row per results row, in the same order, so row indexes in the grid match
            ' indexes into the level-III table.
            Dim row As DataRow = DtDciForGrid.NewRow()
            row("C3") = App.Specifications.TableResultats.Rows(i).Item("DCI")
            DtDciForGrid.Rows.Add(row)
        Next
        ' Binding a new table rebuilds the grid rows; only C3 comes from this table.
        dgvBar.DataSource = DtDciForGrid
        ' C1 and C2 are not in DtDciForGrid, so they must already exist on dgvBar for these
        ' lookups to succeed.
        dgvBar.Columns("C1").Width = 30
        dgvBar.Columns("C2").Width = 30
        dgvBar.Columns("C3").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
    End Sub

    '-------------------------------------------
    ' Propriété: calcresult
    ' Description: Fonction pour calculer le resultat final
    Private Function Calcresult(ByVal dtCrit As DataTable, ByVal dtNivIII As DataTable) As Object

        Try

            ' Both tables are required. If either is Nothing, nothing is computed and dtResult is
            ' returned as it stands.
            If Not IsNothing(dtCrit) And Not IsNothing(dtNivIII) Then
                'Definir nous colonnes DCI
                BuildDciGrid()
                ' Stored in the fields so that the comparison later works on the same tables.
                Me.dtCrit = dtCrit
                Me.dtNivIII = dtNivIII
                If passageCalc = False Then

                    ' Niveau 1
                    Dim nni As Integer = 3
                    ' Rows 0–2, column 1, of the criteria table hold three level-1 weights. An
                    ' empty weight becomes 1 and is written back into the table.
                    Dim tabn1(nni - 1) As Double
                    For i As Integer = 0 To nni - 1
                        If IsDBNull(dtCrit.Rows(i).Item(1)) Then
                            dtCrit.Rows(i).Item(1) = 1
                        End If
                        tabn1(i) = CDbl(dtCrit.Rows(i).Item(1))
                    Next

                    ' Niveau 2
                    Dim nn2 As Integer = 6
                    ' Rows 3–8 hold six level-2 weights. An empty weight becomes 0 and is written
                    ' back, which removes that element from every total.
                    Dim tab2Element(nn2 - 1) As Double
                    For i As Integer = 0 To nn2 - 1
                        If IsDBNull(dtCrit.Rows(i + nni).Item(1)) Then
                            dtCrit.Rows(i + nni).Item(1) = 0
                        End If
                        tab2Element(i) = CDbl(dtCrit.Rows(i + nni).Item(1))
                    Next
                    ' Niveau 3
                    Dim Nn3 As Integer = dtNivIII.Rows.Count
                    ' tab3Element(row, k) holds column k + 1 of each level-III row, because column
                    ' 0 is the DCI label; an empty score makes CDbl throw, which is reported by
                    ' the catch below.
                    Dim tab3Element(Nn3 - 1, nn2 - 1) As Double
                    For i As Integer = 1 To nn2 Step 1
                        For j As Integer = 0 To Nn3 - 1 Step 1
                            tab3Element(j, i - 1) = CDbl(dtNivIII.Rows(j).Item(i))
                        Next j
                    Next i


                    'Calcul coefficient global
                    Dim tabcoeffElemGlob(nn2 - 1) As Double
                    ' Each element's coefficient is its group's level-1 weight times its own
                    ' level-2 weight: elements 0–2 use group 0, elements 3–4 use group 1, and
                    ' element 5 uses group 2. Example: group weight 0.3 and element weight 0.4
                    ' give 0.12.
                    tabcoeffElemGlob(0) = tabn1(0) * tab2Element(0)
                    tabcoeffElemGlob(1) = tabn1(0) * tab2Element(1)
                    tabcoeffElemGlob(2) = tabn1(0) * tab2Element(2)
                    tabcoeffElemGlob(3) = tabn1(1) * tab2Element(3)
                    tabcoeffElemGlob(4) = tabn1(1) * tab2Element(4)
                    tabcoeffElemGlob(5) = tabn1(2) * tab2Element(5)

                    ' Calcul du Resultat final

                    Dim tabResElem(Nn3 - 1) As Double
                    ' Weighted sum per row. Example: all scores 1 and coefficients adding up to 1
                    ' give 1, shown later as 100 %.
                    For i As Integer = 0 To Nn3 - 1 Step 1
                        For j As Integer = 0 To nn2 - 1 Step 1
                            tabResElem(i) += tab3Element(i, j) * tabcoeffElemGlob(j)

                        Next j
                    Next i
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                    Dim _column As New DataColumn
                    ' The DCI column accepts any type and is added only here, behind the
                    ' passageCalc guard.
                    With _column
                        .Caption = "DCI"
                        .ColumnName = "DCI"
                        .DataType = GetType(System.Object)
                        .AllowDBNull = False
                        .ReadOnly = False
                    End With
                    Me.dtResult.Columns.Add(_column)

                    Dim row As DataRow
                    'Ajout des lignes et des données à notre DataTable 
                    For i As Integer = 0 To Nn3 - 1
                        row = dtResult.NewRow()
                        row("DCI") = dtNivIII.Rows(i).Item(0)
                        dtResult.Rows.Add(row)
                    Next


                    dtResult.Columns.Add(New DataColumn("Résultat", GetType(Double)))

                    'Calcul du zoomfactor
                    For j As Integer = 0 To Nn3 - 1 Step 1
                        If Math.Round(tabResElem(j), 2) > 0.5 Then
                            ZoomFactor = 1
                        End If
                    Next
                    'Calcul du maxpourcent
                    For i As Integer = 0 To dtResult.Rows.Count - 1
                        ' Scaled to a percentage in place, so MaxPourcent uses the unrounded value
                        ' while the table keeps 2 decimals, e.g. 0.37456 becomes 37.456 and is
                        ' stored as 37.46.
                        tabResElem(i) = tabResElem(i) * 100
                        dtResult.Rows(i).Item("Résultat") = Math.Round(tabResElem(i), 2)
                        If tabResElem(i) > MaxPourcent Then
                            MaxPourcent = tabResElem(i)
                        End If
                    Next
                    ' Runs after the loop because every bar's transparency depends on the final
                    ' MaxPourcent.
                    PaintBars()
                    For i As Integer = 0 To dgvBar.Rows.Count - 1
                        ' Rows are heightened after painting so that the bar images have room.
                        dgvBar.Rows(i).MinimumHeight = 35

                    Next
                    passageCalc = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Returned whether or not the computation ran; errors surface only as message boxes.
        Return dtResult
    End Function

    ''' <summary>
    ''' Reads and replaces the same criteria table that Calcresult stores and the comparison reads.
    ''' </summary>
    Public Property NivIetII() As DataTable
        Get
            Return Me.dtCrit
        End Get
        Set(ByVal Value As DataTable)
            Me.dtCrit = Value
        End Set
    End Property

    '-------------------------------------------
    ' Propriété: NivIII
    ' Description: Recupere la table NivIII dans Objet Specification
    Public Property NivIII() As DataTable
        Get
            Return Me.dtNivIII
        End Get
        Set(ByVal Value As DataTable)
            Me.dtNivIII = Value
        End Set
    End Property
    ' Propriété: printDoc_PrintPage
    ' Description: Procedure d'impression
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the header image and title lines, then one line per grid row with the DCI text,
        ' percentage text and bar image, starting at y = 200.
        Dim TitleWidth As Integer
        Dim linesPerPage As Single = 0
        Dim leftMargin As Single
        Dim morePagesToPrint As Boolean = False
        Dim Barreimage As Bitmap
        Dim y As Integer


        ' Rows are printed 27 apart, so a margin height of 900 gives (900 - 100) / 27 ≈ 29.6
        ' lines.
        linesPerPage = (e.MarginBounds.Height - 100) / 27
        ' The header is placed at the page origin, not at the margin.
        e.Graphics.DrawImage(My.Resources.header, 0, 0)
        Dim DCITitle As String = "DCI : " & CurrentDirectoryName
        Dim DateTitle As String = "Le : " & Format(Date.Today, "dd/MM/yyyy")


        ' Titles are right-aligned to the margin in a box at least 200 wide; a DCI title measuring
        ' 260 moves both titles 260 to the left of the right margin.
        TitleWidth = 200

        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, printFont)
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, printFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, printFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)

        ' Label1's text goes at y = 100, between the titles and the rows.
        e.Graphics.DrawString(Label1.Text, printFont, Brushes.SlateGray, 25, 100)

        Dim yposImpression As Integer = 200
        leftMargin = 25

        ' p and count are form fields, so the position carries over from one PrintPage call to the
        ' next page of the same document.
        For y = p To dgvBar.Rows.Count - 1
            ' Checked before drawing, so the row that overflows is left for the next page.
            If count > linesPerPage Then
                morePagesToPrint = True
                Exit For
            Else

                ' Only grid row 0 stays at 200. On later pages the first row is already one step
                ' lower, at 227.
                If y > 0 Then
                    yposImpression = yposImpression + 27
                End If
                If Not IsDBNull(dgvBar.Rows(y).Cells("C3").Value) Then
                    e.Graphics.DrawString(CStr(dgvBar.Rows(y).Cells("C3").Value), printFont, Brushes.SlateGray, leftMargin + 25, yposImpression + 5)
                End If
                If Not IsDBNull(dgvBar.Rows(y).Cells("C4").Value) Then
                    e.Graphics.DrawString(CStr(dgvBar.Rows(y).Cells("C4").Value), printFont, Brushes.SlateGray, leftMargin + 250, yposImpression + 5)
                End If
                ' C5 holds the bitmap set by ShowProgressBar, or Nothing if the row was never
                ' painted.
                Barreimage = CType(dgvBar.Rows(y).Cells("C5").Value, Bitmap)
                If Not IsNothing(Barreimage) Then
                    ' Sets the image's resolution, which decides its drawn size because DrawImage
                    ' with only a position sizes the image by its DPI.
                    Barreimage.SetResolution(100, 100)
                    e.Graphics.DrawImage(Barreimage, 350, yposImpression)
                End If
                count = count + 1
            End If

        Next y

        ' if there are more words to print, 
        ' go to a new page
        ' else do not invoke this event again.
        If morePagesToPrint Then
            ' The next PrintPage call resumes from p, the first row not printed. HasMorePages
            ' makes the print system call this handler again.
            p = CShort(y)
            count = 0
            e.HasMorePages = True
        Else
            ' The next preview or print starts again from the first row.
            p = 0
            count = 1
            e.HasMorePages = False
        End If
    End Sub
    ' Propriété: Impression
    ' Description: Evenement d'impression
    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        Try
            ' A new document and handler are created on each click. The preview dialog calls
            ' PrintPage for the preview and again when printing from it, which is why p and count
            ' are reset after the last page.
            Dim pd As New System.Drawing.Printing.PrintDocument
            Dim ppd As New PrintPreviewDialog
            ppd.Document = pd
            pd.DefaultPageSettings.Landscape = False
            AddHandler pd.PrintPage, AddressOf printDoc_PrintPage
            ppd.UseAntiAlias = True
            ' The preview opens at the full screen size.
            ppd.Width = My.Computer.Screen.Bounds.Width
            ppd.Height = My.Computer.Screen.Bounds.Height
            ppd.ShowDialog(Me)
            ' Disposed once the modal dialog closes.
            ppd.Dispose()
            pd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
    End Sub

    '-------------------------------------------
    ' Propriété: Calccomparaison
    ' Description: calculer les resultat intermeddiare pour comparaison
    Private Function Calccomparaison(ByVal dtCrit As DataTable, ByVal dtNivIII As DataTable, ByVal valeurgauche As Integer, ByVal valeurdroite As Integer) As Object
        'Niveau 1
        Dim n1 As Integer = 3
        Dim tabn1(n1 - 1) As Double
        For i As Integer = 0 To n1 - 1
            tabn1(i) = CDbl(dtCrit.Rows(i).Item(1))
        Next i
        ' Niveau 2
        Dim nn2 As Integer = 6
        Dim tab2Element(nn2 - 1) As Double
        For i As Integer = 0 To nn2 - 1
            tab2Element(i) = CDbl(dtCrit.Rows(i + n1).Item(1))
        Next i
        ' Niveau 3
        Dim nn3 As Integer = dtNivIII.Rows.Count
        Dim tab3Element(nn3 - 1, nn2 - 1) As Double
        For i As Integer = 1 To nn2 Step 1
            For j As Integer = 0 To nn3 - 1 Step 1
                tab3Element(j, i - 1) = CDbl(dtNivIII.Rows(j).Item(i))
            Next j
        Next i
        'Calcul coefficient global
        Dim tabcoeffElemGlob(nn2 - 1) As Double
        tabcoeffElemGlob(0) = tabn1(0) * tab2Element(0)
        tabcoeffElemGlob(1) = tabn1(0) * tab2Element(1)
        tabcoeffElemGlob(2) = tabn1(0) * tab2Element(2)
        tabcoeffElemGlob(3) = tabn1(1) * tab2Element(3)
        tabcoeffElemGlob(4) = tabn1(1) * tab2Element(4)
        tabcoeffElemGlob(5) = tabn1(2) * tab2Element(5)
        ' The four criteria rows are created only on the first comparison; later calls overwrite
        ' their values.
        If passageCompCalc = False Then
            '--------------------------------------------------------------
            dtComp.Columns.Add(New DataColumn("Critères", GetType(String)))
            Dim row1 As DataRow
            row1 = dtComp.NewRow()
            row1("Critères") = "Critères client"
            dtComp.Rows.Add(row1)
            row1 = dtComp.NewRow()
            row1("Critères") = "Critères nature du médicament"
            dtComp.Rows.Add(row1)
            row1 = dtComp.NewRow()
            row1("Critères") = "Critère financier"
            dtComp.Rows.Add(row1)
            row1 = dtComp.NewRow()
            row1("Critères") = "Résultat global"
            dtComp.Rows.Add(row1)

        End If
        ' Calcul du Resultat des intermediaires pour gauche

        ' Calcul pour la classe administrative de la gauche
        Dim Res1gauche As Double = 0
        ' Subtotals use the same element groups as the coefficients (0–2, 3–4, 5), so the final
        ' total equals their sum, e.g. 20 + 30 + 10 gives 60.
        For i As Integer = 0 To 2
            Res1gauche += tab3Element(valeurgauche, i) * tabcoeffElemGlob(i)
        Next i
        ' Calcu pour ls classe tharapeutique de la gauche 

        Dim Res2gauche As Double = 0
        For i As Integer = 3 To 4
            Res2gauche += tab3Element(valeurgauche, i) * tabcoeffElemGlob(i)
        Next i
        ' Calcu pour ls classe privée à l'hopital de la gauche 
        Dim Res3gauche As Double = 0
        For i As Integer = 5 To 5
            Res3gauche += tab3Element(valeurgauche, i) * tabcoeffElemGlob(i)
        Next i
        'calcu pour RESULTAT FINAL de la gauche 
        Dim Resfinal1gauche As Double = 0
        For i As Integer = 0 To nn2 - 1 Step 1
            Resfinal1gauche += tab3Element(valeurgauche, i) * tabcoeffElemGlob(i)
        Next i

        ' Column 0 of a level-III row is its DCI label.
        Dim varIndice As String = CStr(dtNivIII.Rows(valeurgauche).Item(0))
        If passageCompCalc = False Then
            dtComp.Columns.Add(New DataColumn(varIndice, GetType(Double)))
        End If

        ' Renamed on every call so the header follows the current left row; the "1. " prefix marks
        ' the left side.
        dtComp.Columns(1).ColumnName = "1. " & varIndice

        ' Scaled by 100 and rounded to 2 decimals, the same way as Résultat in dtResult.
        dtComp.Rows(0).Item(1) = Math.Round(Res1gauche * 100, 2)
        dtComp.Rows(1).Item(1) = Math.Round(Res2gauche * 100, 2)
        dtComp.Rows(2).Item(1) = Math.Round(Res3gauche * 100, 2)
        dtComp.Rows(3).Item(1) = Math.Round(Resfinal1gauche * 100, 2)

        'Calcul pour la classe administrative de la droite
        Dim Res1droite As Double = 0
        For i As Integer = 0 To 2
            Res1droite += tab3Element(valeurdroite, i) * tabcoeffElemGlob(i)
        Next i
        ' Calcul pour la classe tharapeutique de la droite 
        Dim Res2droite As Double = 0
        For i As Integer = 3 To 4
            Res2droite += tab3Element(valeurdroite, i) * tabcoeffElemGlob(i)
        Next i
        ' Calcul pour la classe à hopital locale de la droite 
        Dim Res3droite As Double = 0
        For i As Integer = 5 To 5
            Res3droite += tab3Element(valeurdroite, i) * tabcoeffElemGlob(i)
        Next i

        'calcu pour RESULTAT FINAL de la droite 
        Dim Resfinal1droite As Double = 0
        For i As Integer = 0 To nn2 - 1 Step 1
            Resfinal1droite += tab3Element(valeurdroite, i) * tabcoeffElemGlob(i)
        Next i

        varIndice = CStr(dtNivIII.Rows(valeurdroite).Item(0))
        If passageCompCalc = False Then
            dtComp.Columns.Add(New DataColumn(varIndice, GetType(Double)))
        End If
        ' The "2. " prefix marks the right side; it is set on every call, like the left column.
        dtComp.Columns(2).ColumnName = "2. " & varIndice
        dtComp.Rows(0).Item(2) = Math.Round(Res1droite * 100, 2)
        dtComp.Rows(1).Item(2) = Math.Round(Res2droite * 100, 2)
        dtComp.Rows(2).Item(2) = Math.Round(Res3droite * 100, 2)
        dtComp.Rows(3).Item(2) = Math.Round(Resfinal1droite * 100, 2)
        passageCompCalc = True
        Return dtComp
    End Function

    Private Sub PictureBoxComparaison_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxComparaison.Click
        Try
            ' Each value is a row index into the level-III table, or -1 when that column has no
            ' choice.
            Dim T1 As Integer = CInt(Checks("1"))
            Dim T0 As Integer = CInt(Checks("0"))
            If T0 <> -1 And T1 <> -1 Then
                If T0 = T1 Then
                    MessageBox.Show("Vous devez selectionner 2 DCI distinctes ...", "Comparaison", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' dtComp is filled in place; the returned value is not used.
                Calccomparaison(dtCrit, dtNivIII, T0, T1)
                Dim frmCpr As New frmCompare
                ' The comparison form receives this form's own dtComp.
                frmCpr.recevoir = dtComp
                frmCpr.ShowDialog(Me)

            Else
                MessageBox.Show("Vous devez selectionner 2 DCI ...", "Comparaison", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        ' Lets the calling form handle the return to the previous step.
        RaiseEvent ShowBackForm()
    End Sub

    Private Sub dgvBar_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBar.CellClick

        ' Saved for dgvBar_CellContentClick, which ticks the row stored here.
        ColumnIndex = e.ColumnIndex
        RowIndex = e.RowIndex

    End Sub

    Private Sub frmResultats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both keys start at -1, so the comparison reports that no rows are chosen until the user
        ' ticks them.
        Checks = New Hashtable
        Checks.Add("0", -1)
        Checks.Add("1", -1)
        ' The label shows the saved bar colour.
        LabelColor.BackColor = My.Settings.GraphBarColor
    End Sub
    ' Propriété: TrackBarGraph_ValueChanged
    ' Description: Déclenchement TrackBar
    Private Sub TrackBarGraph_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGraph.ValueChanged
        ' Any trackbar move repaints every row with the new contrast.
        PaintBars()
    End Sub
    ' Propriété: LabelColor_Click
    ' Description: Choix du couleur
    Private Sub LabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelColor.Click
        Dim varColor As New ColorDialog
        varColor.Color = My.Settings.GraphBarColor
        If varColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Redraws the form once the dialog has closed.
            Me.Refresh()
            ' The setting must be written before PaintBars, because ShowProgressBar reads the bar
            ' colour from My.Settings.
            My.Settings.Item("GraphBarColor") = varColor.Color
            LabelColor.BackColor = varColor.Color
            PaintBars()
        End If
    End Sub
    ' Propriété: dgvBar_CellContentClick
    ' Description: Decochecker et cochecker les colonnes de bar
    Private Sub dgvBar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBar.CellContentClick
        ' Columns 0 and 1 each allow one choice: every row in the clicked column is reset to
        ' unchecked, then one row is ticked. The choice is stored under key "0" (left side) or "1"
        ' (right side) of the comparison.
        If e.ColumnIndex = 0 Or e.ColumnIndex = 1 Then
            Dim Cell As DataGridViewImageCell
            For i As Integer = 0 To dgvBar.Rows.Count - 1
                Cell = CType(dgvBar.Rows(i).Cells(e.ColumnIndex), DataGridViewImageCell)
                Cell.Value = My.Resources.ck_isNotChecked
            Next
            Cell = CType(dgvBar.Rows(RowIndex).Cells(e.ColumnIndex), DataGridViewImageCell)
            Cell.Value = My.Resources.ck_isChecked
            Checks(e.ColumnIndex.ToString) = e.RowIndex

        End If
    End Sub

    Private Sub LabelContrast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelContrast.Click
        ' Restores the default contrast of 15. When this differs from the current value,
        ' ValueChanged fires and the bars are repainted.
        TrackBarGraph.Value = 15
    End Sub

End Class
