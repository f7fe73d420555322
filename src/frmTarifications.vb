''' <summary>
''' Edits the pricing rows of App.Specifications.DataCopy in dgvDci and fills in the derived columns
''' as values change. Load styles ten indexed columns and then assigns dtLocal, whose ColumnChanged
''' handler turns columns 2 and 3 into column 4, and columns 4, 5 or 6 into column 7. The step
''' buttons call ValidateData, which commits the current edit, optionally checks that the table is
''' complete, sets the unused dose column to 0, accepts changes and writes the specification;
''' ShowBackStep or ShowNextStep is raised only after that succeeds. Printing builds a
''' DataGridViewPrinter in dgvprint, which the page handler draws from page by page.
''' </summary>
Public Class frmTarifications
    Private mDV As DataView
    Private GridError As Boolean = True
    ''' <summary>
    ''' Declared WithEvents so that Table_ColumnChanged handles its ColumnChanged event. It stays
    ''' Nothing until the end of Load assigns it, and no recalculation runs before then.
    ''' </summary>
    Private WithEvents dtLocal As DataTable


    ''' <summary>
    ''' Created in Print_Button_Click and read by PrintDoc_PrintPage for every page, so it must be
    ''' set before the preview dialog asks for pages.
    ''' </summary>
    Private dgvprint As DataGridViewPrinter

    ''' <summary>
    ''' Raised only after ValidateData(True) has checked the table and saved it.
    ''' </summary>
    Public Event ShowNextStep()
    ''' <summary>
    ''' Raised after ValidateData(False), which saves without the completeness check.
    ''' </summary>
    Public Event ShowBackStep()

    ''' <summary>
    ''' Columns are addressed by index 0 to 9 throughout the form, so the table must have at least
    ''' ten columns in this order. Headers take the captions of App.Specifications.DataSource, whose
    ''' column count must not exceed the grid's. Any exception during setup is shown in a message
    ''' box and leaves the form only partly set up.
    ''' </summary>
    Private Sub frmTarifications_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A binding of its own: the grid follows no other screen's current row.
            Me.BindingContext = New BindingContext
            dgvDci.DataSource = App.Specifications.DataCopy

            ' Every column starts hidden and unsortable. Turning sorting off keeps the user from
            ' reordering rows, which matters because Table_ColumnChanged uses the grid row index
            ' to index dtLocal.Rows.
            For i As Integer = 0 To dgvDci.Columns.Count - 1
                dgvDci.Columns(i).Visible = False
                dgvDci.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                dgvDci.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

            For i As Integer = 0 To App.Specifications.DataSource.Columns.Count - 1
                dgvDci.Columns(i).HeaderText = App.Specifications.DataSource.Columns(i).Caption
            Next
            dgvDci.Columns(0).Visible = True 'DCI
            dgvDci.Columns(1).Visible = True 'Volume
            dgvDci.Columns(2).Visible = True 'Prix par conditionnement
            dgvDci.Columns(3).Visible = True 'Dose du conditionnement
            dgvDci.Columns(4).Visible = True 'Prix / mg
            dgvDci.Columns(5).Visible = True 'Dose prot standard (mg/m²)
            dgvDci.Columns(6).Visible = True 'Dose prot standard (mg/kg)
            dgvDci.Columns(7).Visible = True 'Prix pour un patient type
            dgvDci.Columns(8).Visible = True 'Stabilité
            dgvDci.Columns(9).Visible = True 'Intervalle prescription/administration


            ' Gray marks columns 1, 4 and 7, which the user cannot edit; Table_ColumnChanged fills
            ' columns 4 and 7. The selection colors match the normal ones, so selecting a locked
            ' cell shows no highlight.
            Dim colGray As New DataGridViewCellStyle
            colGray.BackColor = Color.WhiteSmoke
            colGray.SelectionBackColor = Color.WhiteSmoke
            colGray.SelectionForeColor = Color.Black

            dgvDci.Columns(0).ReadOnly = True
            dgvDci.Columns(1).ReadOnly = True
            dgvDci.Columns(4).ReadOnly = True
            dgvDci.Columns(7).ReadOnly = True


            dgvDci.Columns(1).DefaultCellStyle = colGray
            dgvDci.Columns(4).DefaultCellStyle = colGray
            dgvDci.Columns(7).DefaultCellStyle = colGray


            ' Lavender marks the columns the user types into: 2, 3, 5, 6, 8 and 9.
            Dim colframe As New DataGridViewCellStyle
            colframe.BackColor = Color.Lavender
            colframe.SelectionBackColor = Color.Gray
            colframe.SelectionForeColor = Color.Black

            dgvDci.Columns(2).DefaultCellStyle = colframe
            dgvDci.Columns(3).DefaultCellStyle = colframe
            dgvDci.Columns(5).DefaultCellStyle = colframe
            dgvDci.Columns(6).DefaultCellStyle = colframe
            dgvDci.Columns(8).DefaultCellStyle = colframe
            dgvDci.Columns(9).DefaultCellStyle = colframe

            dgvDci.Columns(0).Frozen = True
            dgvDci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect

            dgvDci.Columns(1).HeaderCell.Style.BackColor = Color.Bisque

            ' Assigning the table here attaches Table_ColumnChanged, so from this point on every
            ' value stored in the table recalculates the derived columns.
            dtLocal = App.Specifications.DataCopy



        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' verif
    ''' </summary>
    Private Function ValidateData(Optional ByVal Cancel As Boolean = True) As Boolean


        ' GridError is set only by dgvDci_DataError. If that handler fires while the move of the
        ' current cell below commits a pending edit, validation stops here without the
        ' incomplete-table message. With no rows, Rows(0) throws.
        GridError = False
        dgvDci.CurrentCell = dgvDci.Rows(0).Cells(0)
        If GridError Then Return False

        Dim Err As Boolean = False
        Dim NbRows As Integer = dtLocal.Rows.Count
        Dim NbCols As Integer = dtLocal.Columns.Count

        ' With Cancel True, each row needs columns 1 to 9 filled, except that columns 5 and 6 pass
        ' when either one is set; for example, a row with 100 in column 5 and column 6 empty
        ' passes. With Cancel False, nothing is checked and the data is saved as it stands.
        If Cancel Then
            For i As Integer = 0 To NbRows - 1
                For j As Integer = 1 To 9
                    If j = 5 Or j = 6 Then
                        If IsDBNull(dtLocal.Rows(i).Item(5)) And IsDBNull(dtLocal.Rows(i).Item(6)) Then
                            Err = True
                        End If
                    ElseIf IsDBNull(dtLocal.Rows(i).Item(j)) Then
                        Err = True
                    End If
                Next
            Next
        End If

        If Not Err Then
            Dim Temp As DataTable

            Temp = App.Specifications.DataCopy
            ' The empty dose column gets 0 when the other one is set, so a row with 100 in column
            ' 5 and nothing in column 6 is saved as 100 and 0. Rows with both dose columns empty
            ' are left as they are.
            For i As Integer = 0 To Temp.Rows.Count - 1
                If Not IsDBNull(Temp.Rows(i).Item(5)) And IsDBNull(Temp.Rows(i).Item(6)) Then
                    Temp.Rows(i).Item(6) = 0
                End If
                If Not IsDBNull(Temp.Rows(i).Item(6)) And IsDBNull(Temp.Rows(i).Item(5)) Then
                    Temp.Rows(i).Item(5) = 0
                End If
            Next

            ' AcceptChanges marks the edited rows as unchanged before Write(True) stores the
            ' specification. An exception from Write reaches the caller.
            App.Specifications.DataCopy.AcceptChanges()
            App.Specifications.Write(True)


            Return True
        Else
            MessageBox.Show("Veuillez compléter l'ensemble du tableau.", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
    End Function


    ''' <summary>
    ''' The preview fills the screen and prints in landscape. Pages are produced through
    ''' PrintDoc_PrintPage while ShowDialog is open, so the document and the title font are disposed
    ''' only after it returns. dgvprint is rebuilt on every click.
    ''' </summary>
    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrint.Click
        Try
            Dim pDoc As New System.Drawing.Printing.PrintDocument
            Dim ppvw As New System.Windows.Forms.PrintPreviewDialog

            ppvw.Document = pDoc
            ppvw.UseAntiAlias = True
            ppvw.Width = My.Computer.Screen.Bounds.Width
            ppvw.Height = My.Computer.Screen.Bounds.Height
            pDoc.DefaultPageSettings.Landscape = True

            Dim TitleFont As New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
            dgvprint = New DataGridViewPrinter(Me.dgvDci, pDoc, False, True, "Tableau de synthèse", TitleFont, Color.SlateGray, True, 80, True)

            ' The handler is added only to this new document, so handlers do not pile up across
            ' clicks.
            AddHandler pDoc.PrintPage, AddressOf PrintDoc_PrintPage

            ppvw.ShowDialog(Me)
            ppvw.Dispose()
            pDoc.Dispose()
            TitleFont.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the header image at the top-left corner, the DCI name and today's date near the right
    ''' margin, and then one page of the grid.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        e.Graphics.DrawImage(My.Resources.header, 0, 0)

        Dim HeaderFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
        Dim DCITitle As String = "DCI : " & App.CurrentDirectoryName
        Dim DateTitle As String = "Le : " & Format(Date.Today, "dd/MM/yyyy")
        Dim TitleWidth As Integer = 200

        Dim TitleSize As System.Drawing.SizeF = e.Graphics.MeasureString(DCITitle, HeaderFont)
        ' The header text sits at least 200 left of the right margin: a DCI line measuring 260
        ' starts at Right - 260. The date reuses the same TitleWidth, so both lines start together.
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)
        HeaderFont.Dispose()

        ' DrawDataGridView returns True while rows remain, and HasMorePages makes the print
        ' document call this handler again for the next page.
        If dgvprint.DrawDataGridView(e.Graphics) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If


    End Sub

    ''' <summary>
    ''' Runs after every value stored in dtLocal, including the values this handler stores, so each
    ''' write inside it re-enters it for the written column. It makes columns 4 and 7 writable,
    ''' derives column 4 from columns 2 and 3, keeps only one of columns 5 and 6 filled, and derives
    ''' column 7. Errors are shown in a message box rather than raised to the code that set the
    ''' value.
    ''' </summary>
    Private Sub Table_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles dtLocal.ColumnChanged


        Try
            dtLocal.Columns(4).ReadOnly = False 'prix des mg

            Dim rowAuto As DataRow = e.Row
            Dim strColPackPrice As String = dtLocal.Columns(2).ColumnName 'prix par conditionnement
            Dim strColPackDose As String = dtLocal.Columns(3).ColumnName 'dose du conditionnement
            Dim strColPricePerMg As String = dtLocal.Columns(4).ColumnName ' prix du mg calculé

            If e.Column.ColumnName = strColPackPrice Or e.Column.ColumnName = strColPackDose Then
                ' When column 2 or 3 changes and either is empty, column 4 is cleared. Otherwise
                ' column 4 = column 2 / column 3, rounded to 3 decimals; for example, 12 / 40 =
                ' 0.3. Clearing column 4 also re-enters the handler, which then recalculates
                ' column 7 with a price per mg of 0.
                Select Case True
                    Case rowAuto.Item(strColPackPrice) Is DBNull.Value
                        rowAuto.Item(strColPricePerMg) = DBNull.Value

                    Case rowAuto.Item(strColPackDose) Is DBNull.Value
                        rowAuto.Item(strColPricePerMg) = DBNull.Value

                    Case Else
                        Dim Col1Value As Double = CDbl(rowAuto.Item(strColPackPrice))
                        Dim Col2Value As Double = CDbl(rowAuto.Item(strColPackDose))
                        rowAuto.Item(strColPricePerMg) = Math.Round((Col1Value / Col2Value), 3)
                        ' Storing column 4 raises this handler again, which recomputes column 7.
                        Exit Sub

                End Select
            End If
            If Not dgvDci.CurrentRow Is Nothing Then
                dgvDci.InvalidateRow(dgvDci.CurrentRow.Index)
            End If

            dtLocal.Columns(7).ReadOnly = False
            'Nouvelles colonnes de la tarification
            Dim rowPrice As DataRow = e.Row


            Dim col As Integer ' Contient l'index de colonne de la cellule courante
            Dim ligne As Integer ' Contient l'index de ligne de la cellule courante

            Dim strColDoseStd As String = dtLocal.Columns(5).ColumnName 'dose protocolaire std
            Dim strColDoseStdUnit As String = dtLocal.Columns(6).ColumnName 'dose protocolaire std unit

            ' The cell being edited decides which dose unit wins: a value entered in column 5
            ' clears column 6, and the reverse, so each row keeps one dose. Clearing the other
            ' column re-enters this handler for that column.
            If dgvDci.CurrentCell IsNot Nothing Then

                With dgvDci.CurrentCell
                    col = .ColumnIndex
                    ligne = .RowIndex
                End With

                Select Case True
                    Case col = 5
                        If dtLocal.Rows(ligne).Item(6) IsNot System.DBNull.Value Then
                            If dtLocal.Columns(5).ReadOnly = False Then dtLocal.Rows(ligne).Item(6) = System.DBNull.Value
                        End If
                    Case col = 6
                        If dtLocal.Rows(ligne).Item(5) IsNot System.DBNull.Value Then
                            If dtLocal.Columns(6).ReadOnly = False Then dtLocal.Rows(ligne).Item(5) = System.DBNull.Value
                        End If

                End Select
            End If


            Dim strColPriceCalc As String = dtLocal.Columns(7).ColumnName 'Prix du médicament

            ' Column 4, the price per mg. An empty column 4 counts as 0, which gives a price of
            ' 0.00.
            Dim PricePerMg As Double
            If rowPrice.Item(4) IsNot DBNull.Value Then
                PricePerMg = CDbl(rowPrice.Item(4))
            Else
                PricePerMg = 0
            End If


            ' Only changes to column 4, 5 or 6 recalculate column 7.
            If e.Column.ColumnName = strColDoseStd Or e.Column.ColumnName = strColDoseStdUnit Or e.Column.ColumnName = strColPricePerMg Then
                Select Case True
                    ' The concatenation stays DBNull only when columns 5 and 6 are both empty, and
                    ' in that case column 7 is cleared.
                    Case rowPrice.Item(strColDoseStd) & rowPrice.Item(strColDoseStdUnit) Is DBNull.Value
                        rowPrice.Item(strColPriceCalc) = DBNull.Value

                    ' Column 5 is empty here, so column 7 = column 4 x column 6 x 70, the 70 kg
                    ' patient of the help text; for example, 0.3 x 2 x 70 = 42.00, stored as text
                    ' with two decimals.
                    Case rowPrice.Item(strColDoseStd) Is DBNull.Value
                        Dim valStdUnit As Double = CDbl(rowPrice.Item(strColDoseStdUnit))
                        dtLocal.Columns(7).ReadOnly = False
                        rowPrice.Item(strColPriceCalc) = Format(Math.Round(PricePerMg * valStdUnit * 70, 2), "0.00")
                        Exit Sub

                    Case rowPrice.Item(strColDoseStdUnit) Is DBNull.Value
                        Dim valStd As Double = CDbl(rowPrice.Item(strColDoseStd))
                        dtLocal.Columns(7).ReadOnly = False
                        ' Column 6 empty: price = column 4 x column 5 x 1.7, e.g. 0.5 x 100 x
                        ' 1.7 = 85.00.
                        rowPrice.Item(strColPriceCalc) = Format(Math.Round(PricePerMg * valStd * 1.7, 2), "0.00")
                        Exit Sub

                    ' When both dose columns are filled, column 7 is left unchanged.
                    Case Else
                        Exit Sub

                End Select
            End If
            ' Repaints the current grid row so that values just written to the table appear at
            ' once.
            If Not dgvDci.CurrentRow Is Nothing Then
                dgvDci.InvalidateRow(dgvDci.CurrentRow.Index)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows help text for the current cell's column: dose definitions for columns 5 and 6, the
    ''' typical-patient formula for column 7, stability for column 8, and a carboplatin dosing note
    ''' for any other column.
    ''' </summary>
    Private Sub dgvDci_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDci.CurrentCellChanged
        If Not IsNothing(dgvDci.CurrentCell) Then
            Select Case dgvDci.CurrentCell.ColumnIndex
                Case 5, 6
                    LabelDetails.Text = "Dose protocolaire standard : dose moyenne définie pour les protocoles les plus fréquemment prescrits pour un service ou pour l’hôpital."
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "Ne pas oublier la mention pour le carboplatine"
                Case 7
                    LabelDetails.Text = "Patient-type : le choix s’est porté sur un patient de :"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "-70kg pour les doses protocolaires standard en mg/Kg ou en UI/Kg"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "ou"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "- 1,7 m² de surface corporelle pour les doses en mg/m² ou UI/m²"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "Prix pour un patient type (€) = (prix par mg ou par UI) x (dose protocolaire standard) x (SC moyenne = 1,7m² ou poids moyen = 70Kg)"

                Case 8
                    LabelDetails.Text = "La stabilité après dilution est la stabilité du médicament dans le conditionnement final"
                Case Else
                    LabelDetails.Text = "Remarque: Selon les RCP, pour le Carboplatine, , la posologie peut être exprimée en AUC ou en mg/m². Les posologies officielles sont :"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "Clairance à la Créatinine ► posologie de carboplatine  :"
                    LabelDetails.Text += vbCrLf
                    LabelDetails.Text += "20-40 ml/min ► 200 mg/m²     41-60 ml/m² ► 250 mg/m²     60 ml/m² ► 400 mg/m² "


            End Select
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid's default data-error dialog with a message, and sets GridError so that
    ''' ValidateData stops when committing an edit fails.
    ''' </summary>
    Private Sub dgvDci_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDci.DataError
        GridError = True
        MessageBox.Show("La valeur saisie est incorrecte ...", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Going back saves without requiring a complete table, and the step event is raised only if
    ''' ValidateData returns True.
    ''' </summary>
    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        If ValidateData(False) = True Then

            RaiseEvent ShowBackStep()

        End If
    End Sub

    ''' <summary>
    ''' Going forward requires every row to be complete. Exceptions from validation or saving are
    ''' shown, and the form stays on this step.
    ''' </summary>
    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        Try
            If ValidateData(True) = True Then
                RaiseEvent ShowNextStep()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
