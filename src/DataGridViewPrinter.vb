Imports System.Drawing.Printing
''' <summary>
''' Prints column 0, then column m_intColVolfab if it is not 0, then columns m_intColInf to
''' m_intColSup, either through its own print preview (Print) or page by page from the caller's
''' PrintPage handler (DrawDataGridView). Rows carry over pages through m_intRowsToPrint, so one
''' instance serves one document at a time.
''' </summary>
Public Class DataGridViewPrinter
    Private m_Pages As Integer = 0
    Dim m_intTotalWidth As Integer = 0
    Dim m_intPageHeight As Integer = 0
    Dim m_intRowsToPrint As Integer = 0
    Dim m_arColsWidth() As Integer
    Dim m_strTitleText As String
    Dim m_arHeaderText() As String
    Dim m_ftTitleFont As New Font("Arial", 12, FontStyle.Bold)
    Dim m_ftHeaderFont As New Font("Arial", 9.75)
    Dim m_DataGridView As DataGridView
    Dim WithEvents m_PrintDoc As PrintDocument
    Dim m_intColInf As Integer
    Dim m_intColSup As Integer
    Dim m_intColVolfab As Integer
    Dim m_intLeft As Integer
    Dim m_blnWithTitle As Boolean = True
    Dim m_blnWithPaging As Boolean = True
    Dim m_TitleBrush As Brush = Brushes.Black
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Prints on the caller's document the grid's visible columns: column 0 and the visible range
    ''' after it. CenterOnPage centres the table between the page edges, WithTitle draws TitleText,
    ''' WithPaging draws the page number and the date. ColumnWidth is the width, in hundredths of
    ''' an inch, given to every printed column in place of the 150 the other constructor uses
    ''' (120 fits the portrait screens, 80 the ten columns of a landscape page). Landscape turns the
    ''' page and makes the paper width the height that decides when rows carry over.
    ''' </summary>
    Public Sub New(ByVal dgv As DataGridView, ByVal PrintDoc As PrintDocument, ByVal CenterOnPage As Boolean, ByVal WithTitle As Boolean, ByVal TitleText As String, ByVal TitleFont As Font, ByVal TitleColor As Color, ByVal WithPaging As Boolean, ByVal ColumnWidth As Integer, ByVal Landscape As Boolean)
        Me.New(dgv, 0, 0, 0, TitleText)
        m_PrintDoc = PrintDoc
        AddHandler m_PrintDoc.EndPrint, AddressOf EndPrint
        m_blnWithTitle = WithTitle
        m_blnWithPaging = WithPaging
        m_ftTitleFont = TitleFont
        m_TitleBrush = New SolidBrush(TitleColor)
        m_intColInf = dgv.ColumnCount
        For col As Integer = 1 To dgv.ColumnCount - 1
            If dgv.Columns(col).Visible Then
                If col < m_intColInf Then m_intColInf = col
                m_intColSup = col
            End If
        Next
        For col As Integer = 0 To dgv.ColumnCount - 1
            m_arColsWidth(col) = ColumnWidth
            m_arHeaderText(col) = GetHeaderText(col)
        Next
        m_PrintDoc.DefaultPageSettings.Landscape = Landscape
        If Landscape Then
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Width
        Else
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Height
        End If
        m_intLeft = m_PrintDoc.DefaultPageSettings.Margins.Left
        If CenterOnPage Then
            m_intLeft = CInt((If(Landscape, m_PrintDoc.DefaultPageSettings.PaperSize.Height, m_PrintDoc.DefaultPageSettings.PaperSize.Width) - ColumnWidth * (m_intColSup - m_intColInf + 2)) / 2)
        End If
    End Sub
    ''' <summary>
    ''' The width and header arrays are sized to ColumnCount, so intColInf, intColSup and
    ''' intColVolfab must all lie between 0 and ColumnCount - 1. Column 0 is always printed, which
    ''' is why an intColVolfab of 0 means no extra column.
    ''' </summary>
    Public Sub New(ByVal dgv As DataGridView, ByVal intColInf As Integer, ByVal intColSup As Integer, ByVal intColVolfab As Integer, ByVal strTitleText As String)
        Me.New()
        m_DataGridView = dgv
        ReDim m_arColsWidth(m_DataGridView.ColumnCount - 1)
        ReDim m_arHeaderText(m_DataGridView.ColumnCount - 1)
        m_intColInf = intColInf
        m_intColSup = intColSup
        m_intColVolfab = intColVolfab
        m_strTitleText = strTitleText
    End Sub
    ''' <summary>
    ''' m_intTotalWidth starts again from 0, so each call measures only its own columns.
    ''' </summary>
    Public Sub Print()
        m_intTotalWidth = 0
        m_PrintDoc = New PrintDocument
        AddHandler m_PrintDoc.PrintPage, AddressOf m_PrintDoc_PrintPage
        AddHandler m_PrintDoc.EndPrint, AddressOf EndPrint
        m_intLeft = m_PrintDoc.DefaultPageSettings.Margins.Left
        For i As Integer = 0 To 0
            m_arColsWidth(i) = GetColumnsSize(i)
            m_arHeaderText(i) = GetHeaderText(i)
            m_intTotalWidth += m_arColsWidth(i)
        Next
        ' When the columns are wider than the paper minus 100, the page turns to landscape. Paper
        ' width then becomes the printable height.
        If m_intTotalWidth > m_PrintDoc.DefaultPageSettings.PaperSize.Width - 100 Then
            m_PrintDoc.DefaultPageSettings.Landscape = True
            m_PrintDoc.DefaultPageSettings.Margins.Top = 35
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Width
        Else
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Height
        End If
        Dim startCol As Integer
        Dim endCol As Integer
        Dim col As Integer

        If m_intColVolfab <> 0 Then
            startCol = m_intColVolfab
            endCol = m_intColVolfab
            For col = startCol To endCol
                m_arColsWidth(col) = GetColumnsSize(col)
                m_arHeaderText(col) = GetHeaderText(col)
                m_intTotalWidth += m_arColsWidth(col)
            Next
            If m_intTotalWidth > m_PrintDoc.DefaultPageSettings.PaperSize.Width - 100 Then
                m_PrintDoc.DefaultPageSettings.Landscape = True
                m_PrintDoc.DefaultPageSettings.Margins.Top = 35
                m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Width
            Else
                m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Height
            End If
        End If
        startCol = m_intColInf
        endCol = m_intColSup
        For col = startCol To endCol
            m_arColsWidth(col) = GetColumnsSize(col)
            m_arHeaderText(col) = GetHeaderText(col)
            m_intTotalWidth += m_arColsWidth(col)
        Next
        ' The total only grows, so this last check decides the orientation. Once Landscape is set
        ' to True, nothing sets it back.
        If m_intTotalWidth > m_PrintDoc.DefaultPageSettings.PaperSize.Width - 100 Then
            m_PrintDoc.DefaultPageSettings.Landscape = True
            m_PrintDoc.DefaultPageSettings.Margins.Top = 35
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Width
        Else
            m_intPageHeight = m_PrintDoc.DefaultPageSettings.PaperSize.Height
        End If

        Dim pv As New PrintPreviewDialog   'PrintPreviewDialog for print preview
        pv.Document = m_PrintDoc   ' m_PrintDoc est le Document
        pv.ShowDialog()
        pv.Dispose()
    End Sub
    Private Sub m_PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        e.HasMorePages = DrawDataGridView(e.Graphics)
    End Sub
    ''' <summary>
    ''' Draws the next page of the grid and returns True while rows remain. PrintRows raises
    ''' m_Pages, so the page number must be drawn after it. The title sits in the 50 units above
    ''' the header band.
    ''' </summary>
    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        PrintHeader(g)
        Dim MorePages As Boolean = PrintRows(g)
        ' Print Title
        Dim str As String = m_strTitleText
        If m_blnWithTitle Then g.DrawString(str, m_ftTitleFont, m_TitleBrush, m_intLeft, m_PrintDoc.DefaultPageSettings.Margins.Top)
        ' Print Page number
        If m_blnWithPaging Then
            str = "Page " + m_Pages.ToString
            g.DrawString(str, m_DataGridView.Font, Brushes.Blue, m_intLeft, m_intPageHeight - 75)
            str = Format(Now, "dd-MM-yyyy")
            g.DrawString(str, m_DataGridView.Font, Brushes.Blue, m_intLeft + 80, m_intPageHeight - 75)
        End If
        Return MorePages
    End Function
    ''' <summary>
    ''' The header band runs from 50 to 100 below the top margin, and PrintRows starts its rows at
    ''' that lower edge. Titles for column 0 and the Inf..Sup columns wrap inside a 150 x 50 box.
    ''' </summary>
    Private Sub PrintHeader(ByVal g As Graphics)
        Dim x As Integer = m_intLeft
        Dim y As Integer = m_PrintDoc.DefaultPageSettings.Margins.Top + 50
        Dim HeaderBox As New Rectangle(x, y, m_arColsWidth(0), 50)

        For i As Integer = 0 To 0
            g.DrawLine(Pens.Black, x, y, x, y + 50)
            g.DrawLine(Pens.Black, x, y, x + m_arColsWidth(i), y)
            g.DrawLine(Pens.Black, x, y + 50, x + m_arColsWidth(i), y + 50)
            g.DrawString(m_arHeaderText(i), m_ftHeaderFont, Brushes.Blue, HeaderBox)
            x += m_arColsWidth(i)
        Next
        If m_intColVolfab <> 0 Then
            Dim startCol As Integer = m_intColVolfab
            Dim endCol As Integer = m_intColVolfab
            For col As Integer = startCol To endCol
                g.DrawLine(Pens.Black, x, y, x, y + 50)
                g.DrawLine(Pens.Black, x, y, x + m_arColsWidth(col), y)
                g.DrawLine(Pens.Black, x, y + 50, x + m_arColsWidth(col), y + 50)
                HeaderBox = New Rectangle(x, y, 150, 50)
                g.DrawString(m_arHeaderText(col), m_ftHeaderFont, Brushes.Blue, x, y)
                x += m_arColsWidth(col)
            Next
        End If
        'Titre
        Dim startCol1 As Integer = m_intColInf
        Dim endCol1 As Integer = m_intColSup
        For col1 As Integer = startCol1 To endCol1

            g.DrawLine(Pens.Black, x, y, x, y + 50)
            g.DrawLine(Pens.Black, x, y, x + m_arColsWidth(col1), y)
            g.DrawLine(Pens.Black, x, y + 50, x + m_arColsWidth(col1), y + 50)

            HeaderBox = New Rectangle(x, y, m_arColsWidth(col1), 50)
            g.DrawString(m_arHeaderText(col1), m_ftHeaderFont, Brushes.Blue, HeaderBox)
            x += m_arColsWidth(col1)
            g.DrawLine(Pens.Black, x, y, x, y + 50)
        Next

    End Sub
    ''' <summary>
    ''' Returns True when rows remain for another page.
    ''' </summary>
    Private Function PrintRows(ByVal g As Graphics) As Boolean
        Dim iCountCol As Integer = m_DataGridView.ColumnCount - 1
        Dim iCountrow As Integer = m_DataGridView.RowCount - 1

        Dim x As Integer = m_intLeft
        ' Each row is 30 high, drawn from the row left by the previous page.
        Dim y As Integer = m_PrintDoc.DefaultPageSettings.Margins.Top + 100
        Dim Text As String
        Dim r As Integer

        m_Pages += 1


        For r = m_intRowsToPrint To iCountrow
            g.DrawLine(Pens.Black, x, y, x, y + 30)
            ' Pr imer les données de la colonne 1
            For i As Integer = 0 To 0
                g.DrawLine(Pens.Black, x, y + 30, x + m_arColsWidth(i), y + 30)
                ' Every cell in a printed column needs a value; Nothing here raises an exception.
                Text = m_DataGridView.Rows(r).Cells(i).Value.ToString
                g.DrawString(Text, m_DataGridView.Font, Brushes.Black, x, y)
                ' Column 0 moves x by one and a half widths, and later columns draw their lines
                ' half a width back. With width 150 and left margin L, the text is at L and the
                ' separator at L+150. The next cell spans L+150 to L+300, and its text starts at
                ' L+225. This keeps the grid in line with the header.
                x += m_arColsWidth(i) + CInt(m_arColsWidth(i) / 2)
                g.DrawLine(Pens.Black, x - CInt(m_arColsWidth(i) / 2), y, x - CInt(m_arColsWidth(i) / 2), y + 30)
            Next
            ' afin d'avoir un ligne graphique imaginaire quand la colonne retain est mise à visible = flase ou 0
            'pour qu'elle n'apparaisse pas sur  le report
            Dim startCol As Integer
            Dim endCol As Integer
            Dim col As Integer
            If m_intColVolfab <> 0 Then
                startCol = m_intColVolfab
                endCol = m_intColVolfab
                For col = startCol To endCol

                    g.DrawLine(Pens.Black, x - CInt(m_arColsWidth(col) / 2), y + 30, x + m_arColsWidth(col) - CInt(m_arColsWidth(col) / 2), y + 30)
                    Text = m_DataGridView.Rows(r).Cells(col).Value.ToString
                    g.DrawString(Text, m_DataGridView.Font, Brushes.Black, x, y)
                    x += m_arColsWidth(col)
                    g.DrawLine(Pens.Black, x - CInt(m_arColsWidth(col) / 2), y, x - CInt(m_arColsWidth(col) / 2), y + 30)
                Next
            End If

            'impression des autres colonnes

            startCol = m_intColInf
            endCol = m_intColSup
            For col = startCol To endCol

                g.DrawLine(Pens.Black, x - CInt(m_arColsWidth(col) / 2), y + 30, x + m_arColsWidth(col) - CInt(m_arColsWidth(col) / 2), y + 30)
                Text = m_DataGridView.Rows(r).Cells(col).Value.ToString
                g.DrawString(Text, m_DataGridView.Font, Brushes.Black, x, y)
                x += m_arColsWidth(col)
                g.DrawLine(Pens.Black, x - CInt(m_arColsWidth(col) / 2), y, x - CInt(m_arColsWidth(col) / 2), y + 30)
            Next

            x = m_intLeft
            y += 30
            ' The row that crosses the bottom margin has already been drawn, and the next page
            ' resumes after it. Setting the counter back to 0 at the end lets a new print start
            ' from the first row.
            If y > m_intPageHeight - m_PrintDoc.DefaultPageSettings.Margins.Bottom And r < iCountrow Then
                m_intRowsToPrint = r + 1
                Return True
            End If
        Next
        m_intRowsToPrint = 0
        Return False
    End Function
    Private Function GetHeaderText(ByVal col As Integer) As String
        Return m_DataGridView.Columns(col).HeaderText
    End Function
    Private Function GetColumnsSize(ByVal col As Integer) As Integer
        Dim hSize As Single = 0
        Dim rcount As Integer = m_DataGridView.RowCount - 1
        Using g As Graphics = Graphics.FromHwnd(m_DataGridView.Handle)
            Dim hSizeF As SizeF = g.MeasureString(GetHeaderText(col), m_ftHeaderFont)
            hSize = hSizeF.Width + 15
            For r As Integer = 0 To rcount
                hSizeF = g.MeasureString(m_DataGridView.Rows(r).Cells(col).Value.ToString, m_DataGridView.Font)
                If hSizeF.Width > hSize Then
                    hSize = hSizeF.Width + 15
                End If
            Next
        End Using
        ' Every column is given 150, whatever the measured text. The 150 x 50 header boxes and the
        ' half-width offsets in PrintRows rely on this.
        hSize = 150
        Return CInt(hSize)
    End Function
    ''' <summary>
    ''' The preview renders the document, and printing from the preview runs it again. Resetting the
    ''' count here makes both runs number pages from 1.
    ''' </summary>
    Private Sub EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        m_Pages = 0
    End Sub
End Class
