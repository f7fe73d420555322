''' <summary>
''' Fades in three lines of objective text, one label after another, and offers forward and back
''' navigation by raising events when the two picture boxes are clicked. Showing the form resets the
''' shared counters and starts a timer. After a delay counted in ticks, each tick raises the opacity
''' for the current step and repaints that step's label. Each label's Paint handler compares the
''' shared step with its own index and then draws nothing, draws with the rising opacity, or draws
''' at full opacity once its step is past.
''' </summary>
Public Class frmProblematique
    'Les méthodes de déclaration sont placées dans cette région.
#Region " Déclarations "

    'Evènement permettant de passer à la fenêtre suivante 
    Public Event ShowNextStep()

    'Evènement permettant de passer à la fenêtre précédent 
    Public Event ShowBackStep()

#End Region


#Region " Evènements "
    Private Sub PictureBoxSuite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSuite.Click
        RaiseEvent ShowNextStep()
    End Sub

    Private Sub PictureBoxRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxRetour.Click
        RaiseEvent ShowBackStep()
    End Sub

    Private Sub LabelAnim1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim1.Paint

        Dim sentences As Collection
        Dim authorizeToWrite As Boolean
        Dim Alpha As Integer
        Dim i As Integer

        ' Label 1 stays blank while the startup delay counts down, even though the step is already
        ' 1.
        If _TimeWait = 0 Then

            sentences = New Collection
            authorizeToWrite = False

            sentences.Add("- Optimiser le temps de travail")

            ' Before its turn the label draws nothing, during its turn it uses the rising opacity,
            ' and afterwards it draws at the maximum so any later repaint keeps it visible.
            If _Step = 1 Then
                Alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 1 Then
                authorizeToWrite = True
                Alpha = _MaxAlpha
            End If

            If authorizeToWrite = True Then

                With e.Graphics
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Dim brush As New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        ' Collection indices start at 1, so the first sentence is drawn at y = 0
                        ' and the second 18 pixels lower.
                        .DrawString(sentences(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    ' The font and brush are created on every paint, so they are released here
                    ' once drawing is done.
                    LineFont.Dispose()
                    brush.Dispose()

                End With

            End If
        End If

    End Sub

    Private Sub LabelAnim2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim2.Paint
        Dim sentences As Collection
        Dim authorizeToWrite As Boolean
        Dim Alpha As Integer
        Dim i As Integer

        sentences = New Collection
        authorizeToWrite = False

        sentences.Add("- Minimiser le stress des équipes pharmaceutiques provoqué par les pics")
        sentences.Add("de travail impactant fort le plan de la gestion des risques.")

        ' This is the same step test as label 1, moved to step 2. No delay check is needed because
        ' the step can only reach 2 after the delay has ended.
        If _Step = 2 Then
            Alpha = _Alpha
            authorizeToWrite = True
        ElseIf _Step > 2 Then
            authorizeToWrite = True
            Alpha = _MaxAlpha
        End If

        If authorizeToWrite = True Then

            With e.Graphics
                .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Dim brush As New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

                Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                For i = 1 To sentences.Count
                    .DrawString(sentences(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                Next
                LineFont.Dispose()
                brush.Dispose()

            End With

        End If
    End Sub

    Private Sub LabelAnim3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim3.Paint
        Dim sentences As Collection
        Dim authorizeToWrite As Boolean
        Dim Alpha As Integer
        Dim i As Integer


        sentences = New Collection
        authorizeToWrite = False

        sentences.Add("- Planifier et de lisser la charge de travail au niveau des unités de")
        sentences.Add("préparation et de contrôle des pharmacies à usage intérieur.")

        If _Step = 3 Then
            Alpha = _Alpha
            authorizeToWrite = True
        ElseIf _Step > 3 Then
            authorizeToWrite = True
            Alpha = _MaxAlpha
        End If

        If authorizeToWrite = True Then

            With e.Graphics
                .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Dim brush As New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

                Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                For i = 1 To sentences.Count
                    .DrawString(sentences(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                Next
                LineFont.Dispose()
                brush.Dispose()

            End With

        End If
    End Sub

    ''' <summary>
    ''' The keys "1" to "3" let the tick handler find the current step's label with
    ''' _Step.ToString().
    ''' </summary>
    Private _AnimLabels As Collection
    ''' <summary>
    ''' Opacity of the label now fading in.
    ''' </summary>
    Private _Alpha As Integer = 1
    ''' <summary>
    ''' Limit that ends a step's fade, and the opacity used for labels whose step is past.
    ''' </summary>
    Private _MaxAlpha As Integer = 253
    ''' <summary>
    ''' Index of the label being faded; 4 means all three are done.
    ''' </summary>
    Private _Step As Integer = 1
    ''' <summary>
    ''' Ticks left before fading starts.
    ''' </summary>
    Private _TimeWait As Integer = 0
    Private _SentenceLen As Integer = 0

    Private Sub TimerText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText.Tick
        If _TimeWait = 0 Then
            ' Opacity rises by 2 per tick. Starting at 1 it reaches 255 before passing 253, and
            ' later steps start at 0 and stop at 254, so every drawn value stays in the 0 to 255
            ' alpha range. The tick that moves to the next step does no repaint.
            If _Alpha > _MaxAlpha Then
                _Step = _Step + 1
                _Alpha = 0
                ' After the third label the step becomes 4, so every label paints at full opacity
                ' and the timer stops.
                If (_Step > 3) Then TimerText.Enabled = False
            Else
                'increase the transparency level
                _Alpha = _Alpha + 2
                '-- refreshing the label letting OnPaint() execute the drawing logic

                CType(_AnimLabels.Item(_Step.ToString()), Label).Refresh()
            End If
        Else
            ' With the delay set to 50, the first fade begins on the 51st tick.
            _TimeWait = _TimeWait - 1
        End If

    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' The text is cleared so the labels' own text drawing adds nothing under the
            ' custom-painted sentences.
            Me.LabelAnim1.Text = ""
            Me.LabelAnim2.Text = ""
            Me.LabelAnim3.Text = ""
            _AnimLabels = New Collection
            _AnimLabels.Add(LabelAnim1, "1")
            _AnimLabels.Add(LabelAnim2, "2")
            _AnimLabels.Add(LabelAnim3, "3")

            ' Resetting the counters here restarts the whole sequence each time the form is shown
            ' again.
            _TimeWait = 50
            _Alpha = 1
            _Step = 1

            Me.TimerText.Enabled = True
        Else
            ' This keeps ticks from advancing the step while the form is hidden.
            Me.TimerText.Enabled = False
        End If
    End Sub

#End Region


End Class
