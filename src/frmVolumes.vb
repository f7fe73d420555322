Public Class frmVolumes

    Private WithEvents mCM As CurrencyManager

    Dim mDV As DataView
    Dim objDIC As Object
    Dim specialite As New DataColumn
    Private Counter As Integer = 0
    Dim Volumeannuel As Double
    Dim minVolFab As Double

    Private dtDatagrid As New DataTable("Datagrid")
    Private WithEvents dtLocal As System.Data.DataTable
    Private GridError As Boolean = True
    Private FilterCount As Integer = 0
    Private _Pourcent As String = ""

    Dim dgvprint As DataGridViewPrinter


    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        Try
            'Lecture du fichier des spécialités
            ' Mono raises Load again each time the screen is put back in its panel; the table is
            ' read once, on the first showing, as under Windows, and the grid's columns, which Mono
            ' has made again, are set up and sized again.
            If dgvDci.DataSource Is Nothing Then App.Specifications.Read()

            dgvDci.DataSource = App.Specifications.DataSource
            ' Headers are copied by index, which requires the grid columns to follow the table's
            ' column order.
            For i = 0 To App.Specifications.DataSource.Columns.Count - 1
                dgvDci.Columns(i).HeaderText = App.Specifications.DataSource.Columns(i).Caption
            Next
            dgvDci.AutoResizeColumns()

            'Lecture du pourcentage
            If System.IO.File.Exists(App.CurrentDirectoryPath & "Pourcent.txt") = True Then
                ' LoadFile and SaveFile default to RTF, so Pourcent.txt holds RTF and not plain
                ' text. An empty result falls back to 2.
                TextBoxPourcent.LoadFile(App.CurrentDirectoryPath & "Pourcent.txt")
                If TextBoxPourcent.Text = "" Then TextBoxPourcent.Text = "2"
            Else
                TextBoxPourcent.Text = "2"
            End If

            For i = 0 To dgvDci.Columns.Count - 1
                dgvDci.Columns(i).Visible = False
            Next

            ' Column 0 shows the name read-only, and column 1 is the volume that the checks read.
            dgvDci.Columns(0).Visible = True
            dgvDci.Columns(1).Visible = True
            dgvDci.Columns(0).ReadOnly = True


            dtLocal = App.Specifications.DataSource

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try




    End Sub

    Private Function ValidateData(Optional ByVal Cancel As Boolean = True) As Boolean

        ValidateData = False

        ' Reset here so that only errors raised by the commit below count.
        GridError = False

        Dim CellError As Boolean = False

        ' Moving the current cell commits any pending edit. An unparsable value raises DataError,
        ' which sets GridError for the check below.
        dgvDci.CurrentCell = dgvDci.Rows(0).Cells(0)

        If GridError Then Return False

        'On s'assure que le filtre est bien numérique
        If Not IsNumeric(TextBoxPourcent.Text) Then
            CellError = True
            MessageBox.Show("La valeur du filtre doit être comprise entre 1 et 100", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The range is checked on the Double that minVolFab then holds, so 2,5 filters at 2,5 %.
        If CDbl(TextBoxPourcent.Text) < 1 Or CDbl(TextBoxPourcent.Text) > 100 Then
            CellError = True
            MessageBox.Show("La valeur du filtre doit être comprise entre 1 et 100", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'On vérifie que toutes les cases ont bien une valeur
        Counter = App.Specifications.DataSource.Rows.Count

        ' The back step passes False. It skips the empty-cell check and the filter, yet still
        ' accepts changes and writes both files.
        If Cancel Then
            Dim i As Integer
            For i = 0 To Counter - 1 Step 1
                If IsDBNull(App.Specifications.DataSource.Rows(i).Item(1)) Then
                    CellError = True
                    MessageBox.Show("Veuillez compléter l'ensemble du tableau.", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False

                End If
            Next i
        End If

        If Not CellError Then
            'Ecriture du fichier

            App.Specifications.DataSource.AcceptChanges()

            'Calcul du volume minimum de fabrication
            minVolFab = CDbl(TextBoxPourcent.Text)

            If Cancel Then
                'Calcul du volume total de préparation
                SumVolFab()

                'Comparaison du volume de la DCI avec le pourcentage de préparations pour obtenir le filtre pour les prépas à fabriquer par anticipation
                FilterCount = conversionvolfab()

                ' With no drug selected, forward movement is blocked and nothing is written to
                ' disk.
                If FilterCount = 0 Then
                    MessageBox.Show("Le pourcentage de filtrage choisi ne permet pas de sélectionner de DCI", "Filtre", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

            End If

            App.Specifications.Write(False)
            TextBoxPourcent.SaveFile(App.CurrentDirectoryPath & "Pourcent.txt")

            Return True
        Else
            MessageBox.Show("Veuillez compléter l'ensemble du tableau.", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If


    End Function

    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrint.Click
        Try

            Dim printDoc As New System.Drawing.Printing.PrintDocument
            Dim myPrintPreview As New PrintPreviewDialog

            myPrintPreview.Document = printDoc
            myPrintPreview.UseAntiAlias = True
            myPrintPreview.Width = My.Computer.Screen.Bounds.Width
            myPrintPreview.Height = My.Computer.Screen.Bounds.Height

            printDoc.DefaultPageSettings.Landscape = False

            Dim TitleFont As New Font("Arial", 13, FontStyle.Bold, GraphicsUnit.Point)
            dgvprint = New DataGridViewPrinter(Me.dgvDci, printDoc, True, True, "Volume annuel de préparations", TitleFont, Color.SlateGray, True, 120, False)
            ' A new PrintDocument on each click keeps handlers from stacking.
            AddHandler printDoc.PrintPage, AddressOf PrintDoc_PrintPage

            myPrintPreview.ShowDialog(Me)
            myPrintPreview.Dispose()
            printDoc.Dispose()
            TitleFont.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        e.Graphics.DrawImage(My.Resources.header, 0, 0)

        Dim HeaderFont As Font = New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)

        Dim DCITitle As String = "DCI : " & App.CurrentDirectoryName
        Dim TitleWidth As Integer = 200

        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, HeaderFont)

        ' TitleWidth is at least 200. Wider text starts further left so it ends at the right margin,
        ' e.g. width 260 is drawn from Right - 260.
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)

        Dim DateTitle As String = "Le : " & Format(Date.Today, "dd/MM/yyyy")

        e.Graphics.DrawString(DateTitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)
        HeaderFont.Dispose()

        ' True while rows remain, so another page is requested and gets the same header.
        If dgvprint.DrawDataGridView(e.Graphics) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub SumVolFab()

        'Calcul du volume annuel de préparations
        Dim i As Integer = 0
        Volumeannuel = 0

        Dim dtex As DataTable
        dtex = App.Specifications.DataSource

        ' Relies on Counter, which ValidateData sets just before this call. Empty cells add
        ' nothing to the total.
        For i = 0 To Counter - 1 Step 1
            If Not IsDBNull(dtex.Rows(i).Item(1)) Then
                Volumeannuel += CDbl(dtex.Rows(i).Item(1))
            End If
        Next i

    End Sub

    Private Function conversionvolfab() As Integer

        Dim i As Integer
        Dim fab As Double = 0
        Dim pourcentagefab As Double = 0

        ' Cleared first so the returned count covers only this pass and not rows kept from an
        ' earlier validation.
        App.Specifications.DataCopy.Rows.Clear()

        'Set the validity to "1" in order to give an up to date status
        For i = 0 To App.Specifications.DataSource.Rows.Count - 1
            App.Specifications.DataSource.Rows(i).Item("Valide") = "1"
        Next

        For i = 0 To App.Specifications.DataSource.Rows.Count - 1

            ' Only reached after ValidateData has rejected empty cells, so CDbl does not meet
            ' DBNull.
            fab = CDbl(App.Specifications.DataSource.Rows(i).Item(1))

            ' Percentage of the yearly total for this row, e.g. 30 of 1500 preparations is 2%. A
            ' total of 0 gives NaN or Infinity rather than an exception.
            pourcentagefab = fab / Volumeannuel * 100

            ' Written as Not (>=) so that a NaN percentage, from a zero total, also marks the row
            ' "0".
            If Not (pourcentagefab >= minVolFab) Then
                App.Specifications.DataSource.Rows(i).Item("Valide") = "0"
            Else
                App.Specifications.DataSource.Rows(i).Item("Valide") = "1"

                ' Valid ones are saved in the validated datatable that will be used to build the matrix
                App.Specifications.DataCopy.ImportRow(App.Specifications.DataSource.Rows(i))

            End If
        Next

        conversionvolfab = App.Specifications.DataCopy.Rows.Count

    End Function

    Private Sub dgvDci_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDci.DataError
        GridError = True
        MessageBox.Show("La valeur saisie est incorrecte ...", "Erreur de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Public Event ShowNextStep()
    Public Event ShowBackStep()

    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        If ValidateData() Then
            RaiseEvent ShowNextStep()
        End If
    End Sub

    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        If ValidateData(False) Then
            RaiseEvent ShowBackStep()
        End If

    End Sub
End Class
