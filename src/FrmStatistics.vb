' Shows nine criterion results as percentages and prints them onto a landscape page. ShowResult
' copies the values from App.Criteras.Array into TextBox1 to TextBox9. Printing then reads those
' text boxes, not the array, so ShowResult must run first or stale values get printed. The two
' picture-box clicks raise ShowNextStep and ShowBackStep, and the containing code decides which
' step comes next.
Imports System.Drawing.Printing

Public Class frmStatistics


    Private dtCrit As New DataTable("Résultats des critères")

    Dim count As Integer = 1
    Dim p As Short = 0

    ''' <summary>
    ''' Each entry is scaled by 100 and rounded to one decimal, so 0.12345 becomes "12.3%". The
    ''' separator follows the current culture. Indexes 0 to 8 require the array to hold at least
    ''' nine values.
    ''' </summary>
    Public Sub ShowResult()
        Me.TextBox1.Text = Math.Round(App.Criteras.Array(0) * 100, 1) & "%"
        Me.TextBox2.Text = Math.Round(App.Criteras.Array(1) * 100, 1) & "%"
        Me.TextBox3.Text = Math.Round(App.Criteras.Array(2) * 100, 1) & "%"
        Me.TextBox4.Text = Math.Round(App.Criteras.Array(3) * 100, 1) & "%"
        Me.TextBox5.Text = Math.Round(App.Criteras.Array(4) * 100, 1) & "%"
        Me.TextBox6.Text = Math.Round(App.Criteras.Array(5) * 100, 1) & "%"
        Me.TextBox7.Text = Math.Round(App.Criteras.Array(6) * 100, 1) & "%"
        Me.TextBox8.Text = Math.Round(App.Criteras.Array(7) * 100, 1) & "%"
        Me.TextBox9.Text = Math.Round(App.Criteras.Array(8) * 100, 1) & "%"
    End Sub

    Public Event ShowNextStep() 'Evènement déclarant le passage à l'étape suivante
    Public Event ShowBackStep() 'Evènement déclarant le retour vers les comparaisons par paire

    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        RaiseEvent ShowNextStep()
    End Sub

    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        RaiseEvent ShowBackStep()
    End Sub

    ''' <summary>
    ''' A new PrintDocument is made on every click, so the PrintPage handler is attached exactly
    ''' once per print. Any exception is reported in a message box instead of escaping the click
    ''' handler.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Try
            Dim printDoc As New PrintDocument
            Dim printPreviewDlg As PrintPreviewDialog
            printPreviewDlg = New PrintPreviewDialog()
            printPreviewDlg.Document = printDoc
            printPreviewDlg.UseAntiAlias = True

            printPreviewDlg.Width = My.Computer.Screen.Bounds.Width
            printPreviewDlg.Height = My.Computer.Screen.Bounds.Height


            ' The page is landscape because the fixed drawing offsets below need the wider page.
            printDoc.DefaultPageSettings.Landscape = True
            AddHandler printDoc.PrintPage, AddressOf printDoc_PrintPage
            printPreviewDlg.ShowDialog(Me)
            printPreviewDlg.Dispose()
            printDoc.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Impression", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' This is the left x that centres PictureBox1's image within the margins. For example,
        ' with a margin left of 100, a margin width of 900 and an image width of 700, the result
        ' is 100 + 450 - 350 = 200.
        Dim PictureCenter As Single = CSng(e.MarginBounds.Left + ((e.MarginBounds.Width / 2) - (PictureBox1.Image.Width / 2)))
        ' DRAW HEADER IMAGE
        e.Graphics.DrawImage(My.Resources.Resources.header, 0, 0)
        ' DRAW HEADER DIRECTORY & DATE

        Dim HeaderFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)

        Dim DCITitle As String = "DCI : " & App.CurrentDirectoryName
        Dim DateTitle As String = "Le : " & Format(DateTime.Today, "dd/MM/yyyy")

        ' The title column is at least 200 wide and grows to fit the directory line. A measured
        ' width of 260.4 becomes 260, so both header lines start at Right - 260 and end inside the
        ' right margin.
        Dim TitleWidth As Integer = 200


        Dim TitleSize As SizeF = e.Graphics.MeasureString(DCITitle, HeaderFont)
        If TitleSize.Width > TitleWidth Then
            TitleWidth = CInt(TitleSize.Width)
        End If

        e.Graphics.DrawString(DCITitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 10)
        e.Graphics.DrawString(DateTitle, HeaderFont, Brushes.SlateGray, e.MarginBounds.Right - TitleWidth, 30)
        HeaderFont.Dispose()

        ' The image is drawn at y = 200. The nine values go at fixed offsets from PictureCenter
        ' and Middle so they land on their places in the image. Changing the image means changing
        ' these offsets.
        Dim Middle As Integer = 100
        e.Graphics.DrawImage(Me.PictureBox1.Image, PictureCenter, CSng(Middle + 100))
        Dim ValueFont As New Font("Arial", 10.75, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString(Me.TextBox1.Text, ValueFont, Brushes.Red, PictureCenter + 105, Middle + 190)
        e.Graphics.DrawString(Me.TextBox2.Text, ValueFont, Brushes.Red, PictureCenter + 340, Middle + 190)
        e.Graphics.DrawString(Me.TextBox3.Text, ValueFont, Brushes.Red, PictureCenter + 520, Middle + 190)
        e.Graphics.DrawString(Me.TextBox4.Text, ValueFont, Brushes.Red, PictureCenter + 60, Middle + 275)
        e.Graphics.DrawString(Me.TextBox5.Text, ValueFont, Brushes.Red, PictureCenter + 60, Middle + 350)
        e.Graphics.DrawString(Me.TextBox6.Text, ValueFont, Brushes.Red, PictureCenter + 60, Middle + 425)
        e.Graphics.DrawString(Me.TextBox7.Text, ValueFont, Brushes.Red, PictureCenter + 285, Middle + 275)
        e.Graphics.DrawString(Me.TextBox8.Text, ValueFont, Brushes.Red, PictureCenter + 285, Middle + 350)
        e.Graphics.DrawString(Me.TextBox9.Text, ValueFont, Brushes.Red, PictureCenter + 525, Middle + 275)
        ValueFont.Dispose()

    End Sub



End Class
