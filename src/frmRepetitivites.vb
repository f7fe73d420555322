' Shows one row per DCI in a grid where the user marks one of two answer columns with an X. Before
' raising ShowBackStep or ShowNextStep, the form saves the specifications. Form load binds the
' grid to App.Specifications.DataCopy and keeps that same table in dtLocal. The cell handler
' writes the marks into dtLocal and ValidateData checks them there. Printing builds a
' DataGridViewPrinter over the grid, and the page handler calls it once per page until it reports
' no more pages.
Option Explicit On
Imports System.Drawing.Printing


Public Class frmRepetitivites


    Private dtDCI As DataTable

    'Events
    Public Event ShowNextStep()
    Public Event ShowBackStep()

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A binding of its own: the grid follows no other screen's current row.
            Me.BindingContext = New BindingContext
            ' Bind Grid
            dgvDci.DataSource = App.Specifications.DataCopy
            ' hide all columns
            For i As Integer = 0 To dgvDci.Columns.Count - 1
                dgvDci.Columns.Item(i).Visible = False
                dgvDci.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
                dgvDci.Columns.Item(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

            ' Set Columns headers Text
            For i As Integer = 0 To App.Specifications.DataSource.Columns.Count - 1
                dgvDci.Columns.Item(i).HeaderText = App.Specifications.DataSource.Columns.Item(i).Caption
            Next
            ' Of all the hidden columns, only the DCI label (0) and the two answer columns (15 and
            ' 16) are shown again, and the label cannot be edited.
            dgvDci.Columns.Item(0).Visible = True
            dgvDci.Columns.Item(15).Visible = True
            dgvDci.Columns.Item(16).Visible = True
            dgvDci.Columns.Item(0).ReadOnly = True

            ' dtLocal is the grid's own table, so values written through it show up in the grid at
            ' once.
            dtLocal = App.Specifications.DataCopy

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Function ValidateData(Optional ByVal Cancel As Boolean = True) As Boolean

        ' # Cacher la sélection
        dgvDci.Rows.Item(0).Cells(0).Selected = True

        Dim bControlsMissing As Boolean = False
        Dim NumberRows As Integer = dtLocal.Rows.Count
        Dim Oui As Object
        Dim Non As Object

        ' With Cancel False the per-row check is skipped and the data is saved as it stands; only
        ' the next step passes True.
        If Cancel Then
            ' The loop stops at the first row whose two answer cells give empty text together; a
            ' single such row is enough to refuse the save.
            For r As Integer = 0 To NumberRows - 1
                Oui = dtLocal.Rows.Item(r).Item(15)
                Non = dtLocal.Rows.Item(r).Item(16)

                If (Oui & Non).ToString = "" Then
                    bControlsMissing = True
                    Exit For
                End If
            Next
        End If

        ' The save commits pending changes on DataSource, writes through
        ' App.Specifications.Write(True) and then reloads with Populate, in that order.
        If Not bControlsMissing Then
            App.Specifications.DataSource.AcceptChanges()
            App.Specifications.Write(True)
            App.Specifications.Populate()
            Return True
        Else
            MessageBox.Show("Veuillez cocher une réponse par DCI.", "Erreur de saisie", MessageBoxButtons.OK, _
                             MessageBoxIcon.Warning)
            Return False
        End If

    End Function


    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrint.Click
        Try
            Dim PrintOutput As New PrintDocument
            Dim PPV As New PrintPreviewDialog

            PPV.Document = PrintOutput
            PPV.UseAntiAlias = True
            PPV.Width = My.Computer.Screen.Bounds.Width
            PPV.Height = My.Computer.Screen.Bounds.Height

            PrintOutput.DefaultPageSettings.Landscape = False
            Dim TitleFont As New Font("Arial", 13, FontStyle.Bold, GraphicsUnit.Point)
            dgvprint = New DataGridViewPrinter(dgvDci, PrintOutput, True, True, "Répetitivité de la dose", TitleFont, Color.SlateGray, True, 120, False)
            ' The page handler reuses dgvprint, so the printer must be built before the preview
            ' dialog starts asking for pages.
            AddHandler PrintOutput.PrintPage, AddressOf PrintDoc_PrintPage

            PPV.ShowDialog(Me)
            PPV.Dispose()
            PrintOutput.Dispose()
            TitleFont.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each page gets the header image at the origin, then the DCI name and today's date, then as
    ''' much of the grid as the printer can fit.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        e.Graphics.DrawImage(My.Resources.header, 0, 0)
        Dim HeaderFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
        Dim DCITitle As String = "DCI : " & App.CurrentDirectoryName
        Dim DateTitle As String = "Le : " & Format(Date.Today, "dd/MM/yyyy")
        Dim TitleWidth As Integer = 200
        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, HeaderFont)

        ' Both header lines start TitleWidth left of the right margin, at least 200: a 250-wide
        ' title starts at Right-250 and ends on the margin, and a 150-wide title starts at
        ' Right-200.
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)
        HeaderFont.Dispose()

        ' DrawDataGridView returns True while rows remain, which makes the preview ask for another
        ' page.
        If dgvprint.DrawDataGridView(e.Graphics) = True Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Table_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDci.CurrentCellChanged
        Dim row As Integer
        Dim column As Integer

        If Not dgvDci.CurrentCell Is Nothing Then
            With dgvDci.CurrentCell()
                column = .ColumnIndex
                row = .RowIndex
            End With

            ' The label column takes no mark, so a click there leaves the answers unchanged.
            If column = 0 Then ' case intitulé DCI
                Return
            End If

            ' Clearing both answer cells before marking keeps at most one X per row: a click on
            ' row 2, column 16 leaves column 15 as "" and column 16 as "X".
            dtLocal.Rows(row).Item(15) = ""
            dtLocal.Rows(row).Item(16) = ""
            dtLocal.Rows(row).Item(column) = "X"

        End If
    End Sub


    ''' <summary>
    ''' Any value the grid cannot store raises this fixed warning in place of the grid's default
    ''' error dialog.
    ''' </summary>
    Private Sub dgvDci_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDci.DataError
        MessageBox.Show("La valeur saisie est incorrecte ...", "Erreur de saisie", MessageBoxButtons.OK, _
         MessageBoxIcon.Warning)
    End Sub

    Private WithEvents dtLocal As DataTable
    Private mDV As DataView

    Private dgvprint As DataGridViewPrinter

    ''' <summary>
    ''' Going back saves without the per-row check, so unfinished answers are kept.
    ''' </summary>
    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        If ValidateData(False) Then
            RaiseEvent ShowBackStep()
        End If
    End Sub

    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        If ValidateData() Then
            RaiseEvent ShowNextStep()
        End If
    End Sub
End Class
