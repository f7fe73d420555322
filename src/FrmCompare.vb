' Shows two columns of percentages from a DataTable side by side as mirrored horizontal bars, and
' prints the same layout on a landscape page. The caller passes the table in through recevoir
' before the form loads. The Load handler then picks a zoom factor from the data, names the two
' sides after columns 1 and 2, and draws each side row by row through ShowProgressBar.
' ShowProgressBar paints a resource bitmap and puts it, with its rounded percentage, into one of
' four fixed label and picture box pairs per side. The print handler reads those same labels and
' images back to lay out the page, so it relies on Load having filled them.
Imports System.Drawing.Printing

Public Class frmCompare

    Private dtComp As DataTable
    ''' <summary>
    ''' Table to compare; it must be set before the form loads, because Load reads it directly.
    ''' Columns 1 and 2 hold the left and right percentages, rows 0 to 3 map to the four bar rows,
    ''' and the two column names become the side headings.
    ''' </summary>
    Public Property recevoir() As DataTable
        Get
            Return dtComp
        End Get
        Set(ByVal value As DataTable)
            dtComp = value
        End Set
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private blnFormLoaded As Boolean = False
    Private intMaxValue As Integer
    ''' <summary>
    ''' Multiplier on bar length. It stays 2 while every value is at most 50, so the largest values
    ''' still span the bitmap, and Load lowers it to 1 once any value exceeds 50.
    ''' </summary>
    Private ZoomFactor As Integer = 2

    Private Sub frmCompare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim i As Integer
            ' Stops at the first row whose left or right value exceeds 50. For example, values 30
            ' and 62 in row 1 set the factor to 1 before row 2 is read. An empty table keeps the
            ' factor at 2.
            For i = 0 To dtComp.Rows.Count - 1
                If dtComp.Rows(i)(1) > 50 _
                Or dtComp.Rows(i)(2) > 50 Then ZoomFactor = 1 : Exit For
            Next i

            LabelLeft.Text = dtComp.Columns(1).ColumnName
            LabelRight.Text = dtComp.Columns(2).ColumnName
            ' Both sides must be drawn here, because the printed page reads the labels and images
            ' these calls fill.
            drawBarChartGauche()
            drawBarChartDroite()

            blnFormLoaded = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends each row's column 1 value, converted with CDbl, to ShowProgressBar as side 1. A value
    ''' that cannot convert raises an exception that goes back to the caller.
    ''' </summary>
    Public Sub drawBarChartGauche()
        Try
            Dim i As Integer
            Dim count As Integer = dtComp.Rows.Count

            For i = 0 To count - 1
                ShowProgressBar(1, i, CDbl(dtComp.Rows(i)(1)))
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same walk as the left side, but over column 2 and as side 2.
    ''' </summary>
    Public Sub drawBarChartDroite()
        Try
            Dim i As Integer
            Dim count As Integer = dtComp.Rows.Count

            For i = 0 To count - 1
                ShowProgressBar(2, i, CDbl(dtComp.Rows(i)(2)))
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' DciIndex picks the side (1 left, 2 right) and CritereIndex picks the row slot 0 to 3. Any
    ''' other index still paints the bar but displays nothing.
    ''' </summary>
    Private Sub ShowProgressBar(ByVal DciIndex As Integer, ByVal CritereIndex As Integer, ByVal Value As Double)
        Try
            Dim pbImage As Bitmap = My.Resources.barre300
            ' Converts the percent to pixel columns, rounded to an Integer. For a bitmap 300
            ' pixels wide, 40 gives 120, and with ZoomFactor 2 the bar covers 240 columns.
            Dim intValue As Integer = (Value * pbImage.Width) / 100
            ' Bar colour is the configured colour with alpha 200.
            Dim color As Color = Color.FromArgb(200, My.Settings.GraphBarColor)

            Select Case DciIndex
                Case 2
                    ' Right bars grow from the left edge toward the right. A value of 0 makes the
                    ' range empty and leaves the bitmap untouched.
                    For i As Integer = 0 To intValue * ZoomFactor - 1
                        For j As Integer = 0 To pbImage.Height - 1
                            pbImage.SetPixel(i, j, color)
                        Next
                    Next
                Case 1
                    ' Left bars grow from the right edge toward the left, mirroring the right side
                    ' so both sides meet in the middle. If the scaled length exceeds the width,
                    ' the start index goes negative, SetPixel throws, and the handler below
                    ' catches it.
                    For i As Integer = pbImage.Width - intValue * ZoomFactor To pbImage.Width - 1
                        For j As Integer = 0 To pbImage.Height - 1
                            pbImage.SetPixel(i, j, color)
                        Next
                    Next
            End Select

            ' Each slot shows its value rounded to one decimal, e.g. 12.345 becomes "12.3 %".
            Select Case DciIndex
                Case 1
                    Select Case CritereIndex
                        Case 0
                            LabelPourcent11.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar11.Image = pbImage
                        Case 1
                            LabelPourcent12.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar12.Image = pbImage
                        Case 2
                            LabelPourcent13.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar13.Image = pbImage
                        Case 3
                            LabelPourcent14.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar14.Image = pbImage
                    End Select

                Case 2
                    Select Case CritereIndex
                        Case 0
                            LabelPourcent21.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar21.Image = pbImage
                        Case 1
                            LabelPourcent22.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar22.Image = pbImage
                        Case 2
                            LabelPourcent23.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar23.Image = pbImage
                        Case 3
                            LabelPourcent24.Text = Format(Math.Round(Value, 1), "0.0") & " %"
                            PictureBoxBar24.Image = pbImage
                    End Select

                Case Else
                    Exit Select
            End Select

        Catch ex As ArgumentException
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a full-screen landscape preview of the page drawn by printDoc_PrintPage. The dialog
    ''' is modal, so both objects are disposed only after the user closes it.
    ''' </summary>
    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrint.Click
        Try
            Dim printDoc As New Printing.PrintDocument
            Dim printPreview As New Windows.Forms.PrintPreviewDialog
            printPreview.Document = printDoc
            printDoc.DefaultPageSettings.Landscape = True

            AddHandler printDoc.PrintPage, AddressOf Me.printDoc_PrintPage

            printPreview.UseAntiAlias = True
            printPreview.Width = My.Computer.Screen.Bounds.Width
            printPreview.Height = My.Computer.Screen.Bounds.Height
            printPreview.ShowDialog(Me)
            printPreview.Dispose()
            printDoc.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Created once per form and reused for every printed page.
    ''' </summary>
    Dim printFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
    Dim count As Integer = 1
    Dim p As Short = 0

    ''' <summary>
    ''' Draws one page: header image, DCI name and date at top right, centred title, two side
    ''' headings, four criterion labels down the middle, and eight bars with their percentages on
    ''' either side.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim ligne As Single = 0
        Dim moreLinesToPrint As Boolean = False
        Dim left As Single
        Dim top As Single
        Dim width As Integer
        Dim recenter As Integer
        Dim tempPos As Integer

        Dim DateTitle As String
        Dim DCITitle As String
        Dim TitleWidth As Integer = 200

        left = e.MarginBounds.Left
        top = e.MarginBounds.Top
        width = e.MarginBounds.Width
        ' Half of width minus the left margin. With Left 100 and Width 900, recenter is 400.
        ' Positions on the page are in hundredths of an inch.
        recenter = (width - left) / 2

        e.Graphics.DrawImage(My.Resources.header, 0, 0)

        DCITitle = "DCI : " & App.CurrentDirectoryName
        DateTitle = "Le : " & Format(Date.Today, "dd/MM/yyyy")

        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, printFont)
        ' The DCI and date lines share a left edge at least 200 units in from the right margin.
        ' The edge moves further left for a wider DCI text, so a title measuring 260 starts 260
        ' units from the margin.
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, printFont, Brushes.SlateGray, _
            e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, printFont, Brushes.SlateGray, _
            e.MarginBounds.Right - TitleWidth, 30)

        ' Centres text in the margin area: left plus recenter gives the centre point, then half
        ' the measured text width is subtracted.
        tempPos = CInt(left)
        tempPos += (recenter - (e.Graphics.MeasureString( _
        LabelTitre.Text, printFont).Width / 2))
        e.Graphics.DrawString(LabelTitre.Text, printFont, Brushes.SlateGray, _
        tempPos, 100)

        tempPos = CInt(left)
        tempPos += (recenter - _
        (e.Graphics.MeasureString(LabelLeft.Text, printFont).Width / 2))
        ' The left heading is drawn at half of the centred position, which puts it toward the left
        ' side.
        e.Graphics.DrawString(LabelLeft.Text, printFont, _
        Brushes.SlateGray, tempPos / 2, _
        200)

        tempPos = CInt(left)
        tempPos += (recenter + _
            (e.Graphics.MeasureString(LabelRight.Text, printFont).Width / 2))
        ' The right heading sits at recenter times 1.5, e.g. 600 when recenter is 400, whatever
        ' its measured width.
        e.Graphics.DrawString(LabelRight.Text, printFont, _
        Brushes.SlateGray, recenter + (recenter / 2), _
        200)

        ' Criterion labels step down by 50 units from 300, each centred. The bars and percentages
        ' sit 20 units lower on the same rows.
        tempPos = CInt(left)
        tempPos += (recenter - (e.Graphics.MeasureString( _
        LabelCritere1.Text, printFont).Width / 2))
        e.Graphics.DrawString(LabelCritere1.Text, printFont, Brushes.SlateGray, _
        tempPos, 300)

        tempPos = CInt(left)
        tempPos += (recenter - (e.Graphics.MeasureString( _
        LabelCritere2.Text, printFont).Width / 2))
        e.Graphics.DrawString(LabelCritere2.Text, printFont, Brushes.SlateGray, _
        tempPos, 350)

        tempPos = CInt(left)
        tempPos += (recenter - (e.Graphics.MeasureString( _
        LabelCritere3.Text, printFont).Width / 2))
        e.Graphics.DrawString(LabelCritere3.Text, printFont, Brushes.SlateGray, _
        tempPos, 400)

        tempPos = CInt(left)
        tempPos += (recenter - (e.Graphics.MeasureString( _
        LabelCritere4.Text, printFont).Width / 2))
        e.Graphics.DrawString(LabelCritere4.Text, printFont, Brushes.SlateGray, _
        tempPos, 450)

        Dim img As Bitmap

        img = PictureBoxBar11.Image
        ' At 100 dpi, one bitmap pixel prints as one hundredth of an inch, matching the page
        ' units, so the bar's pixel width equals its printed width.
        img.SetResolution(100, 100)
        ' Left bars end at recenter + 100, and their percentage starts 20 units before the bar's
        ' left edge. With recenter 400 and a 300-wide bitmap, the bar spans 200 to 500 and the
        ' text starts at 180.
        e.Graphics.DrawImage(img, recenter - img.Width + 100, 320)
        e.Graphics.DrawString(LabelPourcent11.Text, printFont, Brushes.SlateGray, _
        recenter - img.Width + 80, 320)

        img = PictureBoxBar12.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter - img.Width + 100, 370)
        e.Graphics.DrawString(LabelPourcent12.Text, printFont, Brushes.SlateGray, _
        recenter - img.Width + 80, 370)

        img = PictureBoxBar13.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter - img.Width + 100, 420)
        e.Graphics.DrawString(LabelPourcent13.Text, printFont, Brushes.SlateGray, _
        recenter - img.Width + 80, 420)

        img = PictureBoxBar14.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter - img.Width + 100, 470)
        e.Graphics.DrawString(LabelPourcent14.Text, printFont, Brushes.SlateGray, _
        recenter - img.Width + 80, 470)

        img = PictureBoxBar21.Image
        img.SetResolution(100, 100)
        ' Right bars start at recenter + 105, leaving a 5 unit gap after the left bars. Their
        ' percentage starts at recenter + width + 80, which is 25 units before the bar's right
        ' end.
        e.Graphics.DrawImage(img, recenter + 105, 320)
        e.Graphics.DrawString(LabelPourcent21.Text, printFont, Brushes.SlateGray, _
        recenter + img.Width + 80, 320)

        img = PictureBoxBar22.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter + 105, 370)
        e.Graphics.DrawString(LabelPourcent22.Text, printFont, Brushes.SlateGray, _
        recenter + img.Width + 80, 370)

        img = PictureBoxBar23.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter + 105, 420)
        e.Graphics.DrawString(LabelPourcent23.Text, printFont, Brushes.SlateGray, _
        recenter + img.Width + 80, 420)

        img = PictureBoxBar24.Image
        img.SetResolution(100, 100)
        e.Graphics.DrawImage(img, recenter + 105, 470)
        e.Graphics.DrawString(LabelPourcent24.Text, printFont, Brushes.SlateGray, _
        recenter + img.Width + 80, 470)


        ' moreLinesToPrint starts False and is never set in this method, so each call ends the
        ' document after one page.
        If moreLinesToPrint = True Then
            p = CShort(count)
            count = 0
            ligne = top
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

End Class
