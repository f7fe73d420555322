Public Class Form1
    ''' <summary>
    ''' Shared horizontal offset. Starting at 600 and dropping by 100 per paint, it draws at 500,
    ''' 400, 300, 200 and 100, and on the sixth paint 0 is clamped to 10, which finishes the band.
    ''' </summary>
    Dim _X1 As Integer = 600
    Dim _Y1 As Integer = 10
    ''' <summary>
    ''' Refilled on every animating paint; DrawFinished reads whatever the last animating band left
    ''' here.
    ''' </summary>
    Dim _Strings As New Collection

    ''' <summary>
    ''' The flags hand off in order 1, 2, 3; a band's Paint draws nothing of its own before its
    ''' turn, and its finished text once no flag up to its own is True.
    ''' </summary>
    Dim _Text1Ready As Boolean = True
    Dim _Text2Ready As Boolean = False
    Dim _Text3Ready As Boolean = False
    Dim _Text4Ready As Boolean = False

    Dim Alpha4 As Integer = 10

    Private Sub PanelText1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelText1.Paint
        If _Text1Ready Then
            _X1 = _X1 - 100
            ' The clamp makes the final frame land at exactly x = 10, where DrawFinished later
            ' redraws the text; without it the last frame would be drawn at 0.
            If _X1 < 10 Then _X1 = 10
            Dim g As Graphics = e.Graphics
            ' The collection is cleared before it is refilled, so repeated paints never pile up
            ' duplicate lines.
            _Strings.Clear()
            _Strings.Add("A titre indicatif, le chiffre de 2% a été fixé pour des établissements à production supérieure à 15 000 préparations annuelles.")
            _Strings.Add("Ce pourcentage peut être modifié par le pharmacien utilisateur en fonction du type de fabrication (hôpital ou service),")
            _Strings.Add("du nombre total de DCI.Les DCI pour lesquelles le volume de préparations est inférieur à 2% seront donc automatiquement retirées des tableaux suivants.")
            Dim newFont12 As New Font("ARIAL", 12.75, FontStyle.Bold, GraphicsUnit.Point)
            If _X1 > 10 Then
                For I = 1 To _Strings.Count
                    ' Lines sit 17 pixels apart, at y = 17, 34 and 51.
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.Gainsboro, _X1, _Y1)
                Next I
            Else
                For I = 1 To _Strings.Count
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.SlateGray, _X1, _Y1)
                Next I
                _Text1Ready = False
                TimerText1.Stop()
                _Text2Ready = True
                ' The offset must be reset before band 2's timer starts because the bands share
                ' it; otherwise band 2 would begin at 10 and finish on its first paint.
                _X1 = 600
                TimerText2.Enabled = True
            End If
            ' A new font is created on each paint and released here, once the frame is drawn.
            newFont12.Dispose()
        Else
            ' The band has finished: a later repaint draws its text where it stopped.
            DrawFinished(e.Graphics)
        End If

    End Sub

    Private Sub PanelText2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelText2.Paint
        If _Text2Ready Then
            _X1 = _X1 - 100
            If _X1 < 10 Then _X1 = 10
            Dim g As Graphics = e.Graphics
            _Strings.Clear()
            _Strings.Add("A titre indicatif, le chiffre de 2% a été fixé pour des établissements à production supérieure à 15 000 préparations annuelles.")
            _Strings.Add("Ce pourcentage peut être modifié par le pharmacien utilisateur en fonction du type de fabrication (hôpital ou service),")
            _Strings.Add("du nombre total de DCI.Les DCI pour lesquelles le volume de préparations est inférieur à 2% seront donc automatiquement retirées des tableaux suivants.")

            Dim newFont12 As New Font("ARIAL", 12.75, FontStyle.Bold, GraphicsUnit.Point)
            If _X1 > 10 Then
                For I = 1 To _Strings.Count
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.Gainsboro, _X1, _Y1)
                Next I
            Else
                For I = 1 To _Strings.Count
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.SlateGray, _X1, _Y1)
                Next I
                ' The offset is reset for band 3 before its timer is enabled, for the same reason
                ' as in band 1.
                _X1 = 600
                TimerText2.Stop()
                _Text3Ready = True
                TimerText3.Enabled = True
                _Text2Ready = False
            End If
            newFont12.Dispose()
        ElseIf Not _Text1Ready Then
            DrawFinished(e.Graphics)
        End If
    End Sub

    Private Sub PanelText3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelText3.Paint
        If _Text3Ready Then
            _X1 = _X1 - 100
            If _X1 < 10 Then _X1 = 10
            Dim g As Graphics = e.Graphics
            _Strings.Clear()
            _Strings.Add("A titre indicatif, le chiffre de 2% a été fixé pour des établissements à production supérieure à 15 000 préparations annuelles.")
            _Strings.Add("Ce pourcentage peut être modifié par le pharmacien utilisateur en fonction du type de fabrication (hôpital ou service),")
            _Strings.Add("du nombre total de DCI.Les DCI pour lesquelles le volume de préparations est inférieur à 2% seront donc automatiquement retirées des tableaux suivants.")

            Dim newFont12 As New Font("ARIAL", 12.75, FontStyle.Bold, GraphicsUnit.Point)
            If _X1 > 10 Then
                For I = 1 To _Strings.Count
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.Gainsboro, _X1, _Y1)
                    Me.SuspendLayout()
                    Me.ResumeLayout(False)
                Next I
            Else
                For I = 1 To _Strings.Count
                    _Y1 = 17 * I
                    g.DrawString(_Strings(I), newFont12, Brushes.SlateGray, _X1, _Y1)
                Next I
                ' Band 3 is the last band, so it leaves the offset at 10 and starts no further
                ' timer.
                _Text3Ready = False
                TimerText3.Stop()
            End If
            newFont12.Dispose()
        ElseIf Not _Text1Ready And Not _Text2Ready Then
            DrawFinished(e.Graphics)
        End If
    End Sub

    ''' <summary>
    ''' Draws a finished band's text in SlateGray at x = 10; _Strings holds it from the band's
    ''' last paint.
    ''' </summary>
    Private Sub DrawFinished(ByVal g As Graphics)
        Dim newFont12 As New Font("ARIAL", 12.75, FontStyle.Bold, GraphicsUnit.Point)
        ' Drawn directly at x = 10 with the same 17-pixel spacing, so no shared offset is touched
        ' and any running animation is left undisturbed.
        For I = 1 To _Strings.Count
            g.DrawString(_Strings(I), newFont12, Brushes.SlateGray, 10, 17 * I)
        Next I
        newFont12.Dispose()
    End Sub

    Private Sub TimerText1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText1.Tick
        ' Refresh invalidates the panel and repaints it immediately, so each tick runs exactly one
        ' animation step of the Paint handler.
        PanelText1.Refresh()

    End Sub

    Private Sub TimerText2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText2.Tick
        PanelText2.Refresh()

    End Sub

    Private Sub TimerText3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText3.Tick
        PanelText3.Refresh()

    End Sub

End Class
