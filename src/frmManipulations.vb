' A wizard-step screen where each row of the specifications table gets one mark among columns 10
' to 14. The mark is checked before moving forward, the table is saved through App.Specifications,
' and the grid can be printed with a header. Table_CurrentCellChanged writes "X" into the shared
' table held in dtLocal, and ValidateData reads those same five columns back. The navigation
' buttons raise ShowNextStep or ShowBackStep only when ValidateData returns True.
' Print_Button_Click builds a DataGridViewPrinter that PrintDoc_PrintPage then drives page by
' page.
Imports System.Drawing.Printing

Public Class frmManipulations

    Private dtDCI As DataTable
    ''' <summary>
    ''' Taken from App.Specifications.DataCopy after binding; the cell handler edits rows through it
    ''' and ValidateData reads them back.
    ''' </summary>
    Private WithEvents dtLocal As DataTable

    ''' <summary>
    ''' Rebuilt on each print command and kept between PrintPage calls so each page continues where
    ''' the last one stopped.
    ''' </summary>
    Private dgvprint As DataGridViewPrinter

    Public Event ShowNextStep()
    Public Event ShowBackStep()

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Try

            ' A binding of its own: the grid follows no other screen's current row.
            Me.BindingContext = New BindingContext
            dgvDci.DataSource = App.Specifications.DataCopy

            For i = 0 To dgvDci.Columns.Count - 1
                dgvDci.Columns(i).Visible = False
                dgvDci.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                dgvDci.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next i

            ' Grid columns are matched by position to DataSource columns, so DataCopy must have at
            ' least as many columns, in the same order.
            For i = 0 To App.Specifications.DataSource.Columns.Count - 1
                dgvDci.Columns(i).HeaderText = App.Specifications.DataSource.Columns(i).Caption
            Next i

            ' Only column 0 and the answer columns 10 to 14 are shown; column 0 is read-only
            ' because the cell handler treats it as the one column that sets no mark.
            dgvDci.Columns(0).Visible = True

            dgvDci.Columns(10).Visible = True
            dgvDci.Columns(11).Visible = True
            dgvDci.Columns(12).Visible = True
            dgvDci.Columns(13).Visible = True
            dgvDci.Columns(14).Visible = True
            dgvDci.Columns(0).ReadOnly = True

            dtLocal = App.Specifications.DataCopy

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Function ValidateData(Optional ByVal Cancel As Boolean = True) As Boolean
        Me.dgvDci.Rows(0).Cells(0).Selected = True
        Dim MarkMissing As Boolean = False

        Dim RowCount As Integer = Me.dtLocal.Rows.Count

        'Controle remplissage
        If Cancel Then

            ' Runs only when Cancel is True; the back button passes False, so going back saves
            ' without checking.
            For i As Integer = 0 To RowCount - 1

                Dim TresFacile As Object = Me.dtLocal.Rows(i).Item(10)
                Dim Facile As Object = Me.dtLocal.Rows(i).Item(11)
                Dim Moyen As Object = Me.dtLocal.Rows(i).Item(12)
                Dim Difficile As Object = Me.dtLocal.Rows(i).Item(13)
                Dim TresDifficile As Object = Me.dtLocal.Rows(i).Item(14)

                ' The first row whose five answer values join to an empty string stops the loop; a
                ' row holding "", "X", "", "", "" joins to "X" and passes.
                If (TresFacile & Facile & Moyen & Difficile & TresDifficile).ToString = "" Then
                    MarkMissing = True
                    Exit For
                End If
            Next

        End If

        If Not MarkMissing Then
            ' Row changes are committed on DataSource before App.Specifications.Write(True) is
            ' called.
            App.Specifications.DataSource.AcceptChanges()
            App.Specifications.Write(True)

            Return True
        Else
            MessageBox.Show("Veuillez cocher une réponse par DCI.", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

    End Function

    Private Sub Print_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPrint.Click

        Try
            Dim pd = New PrintDocument

            Dim ppvw As New PrintPreviewDialog

            ppvw.Document = pd

            ppvw.UseAntiAlias = True
            ppvw.Width = My.Computer.Screen.Bounds.Width
            ppvw.Height = My.Computer.Screen.Bounds.Height

            pd.DefaultPageSettings.Landscape = False

            Dim TitleFont As New Font("Arial", 13, FontStyle.Bold, GraphicsUnit.Point)
            Me.dgvprint = New DataGridViewPrinter(Me.dgvDci, pd, True, True, "Difficulté de manipulation des médicaments", TitleFont, Color.SlateGray, True, 120, False)

            AddHandler pd.PrintPage, AddressOf PrintDoc_PrintPage

            ' The preview blocks until closed, and PrintPage runs while it renders, so the
            ' disposals below must wait until after it.
            ppvw.ShowDialog(Me)
            ppvw.Dispose()
            pd.Dispose()
            TitleFont.Dispose()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        e.Graphics.DrawImage(My.Resources.header, 0, 0)

        Dim HeaderFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
        Dim DCITitle As String = "DCI : " & App.CurrentDirectoryName
        Dim DateTitle As String = "Le : " & Format(Date.Today, "dd/MM/yyyy")
        ' The header block is at least 200 wide and grows to the measured DCI text. A 260-wide
        ' title starts at Right minus 260, while a 150-wide one starts at Right minus 200, and the
        ' date is drawn at the same x.
        Dim TitleWidth As Integer = 200

        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, HeaderFont)
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)
        ' A True result means grid rows remain, which makes the PrintDocument request another
        ' page.
        If Me.dgvprint.DrawDataGridView(e.Graphics) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
        HeaderFont.Dispose()
    End Sub

    Private Sub Table_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDci.CurrentCellChanged
        If dgvDci.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim iColumn As Integer = dgvDci.CurrentCell.ColumnIndex
        Dim iRow As Integer = dgvDci.CurrentCell.RowIndex

        ' Moving into any answer cell, even by keyboard, clears all five answers and marks that
        ' one. For example, a current cell at row 3, column 12 leaves "X" only in column 12 of row
        ' 3.
        If Not iColumn = 0 Then
            Me.dtLocal.Rows(iRow).Item(10) = ""
            Me.dtLocal.Rows(iRow).Item(11) = ""
            Me.dtLocal.Rows(iRow).Item(12) = ""
            Me.dtLocal.Rows(iRow).Item(13) = ""
            Me.dtLocal.Rows(iRow).Item(14) = ""
            Me.dtLocal.Rows(iRow).Item(iColumn) = "X"
        End If
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog with this message.
    ''' </summary>
    Private Sub dgvDci_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDci.DataError
        MessageBox.Show("La valeur saisie est incorrecte ...", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        ' Moving forward requires every row to carry a mark.
        If ValidateData() Then
            RaiseEvent ShowNextStep()
        End If

    End Sub

    Private Sub PictureBoxEtapePrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        If ValidateData(False) Then
            RaiseEvent ShowBackStep()
        End If
    End Sub

End Class
