''' <summary>
''' Fades five hard-coded French sentences onto the form one after another, then turns the last one
''' orange and reveals a conclusion picture. A timer drives the animation. After an initial
''' countdown it raises a shared alpha by 2 per tick and repaints the label for the current step,
''' then moves to the next step once alpha passes _MaxAlpha. Each label's Paint handler draws its
''' own text: at the fading alpha while its step is current, at _MaxAlpha once passed, and not at
''' all before that. Showing the form resets all state and starts the timer, and hiding it stops the
''' timer.
''' </summary>
Public Class frmContext
    Public Event ShowNextStep()
    Public Event ShowBackStep()

    ''' <summary>
    ''' Maps the string keys "1" to "5" to the five animated labels, so the timer can fetch the
    ''' current step's label with _Step.ToString. It is rebuilt each time the form is shown.
    ''' </summary>
    Private _AnimLabels As Collection
    ''' <summary>
    ''' Opacity of the sentence now fading in. It starts at 1, so the first sentence climbs 3, 5, …
    ''' 255. Later sentences restart from 0 and end at 254.
    ''' </summary>
    Private _Alpha As Integer = 1
    ''' <summary>
    ''' When alpha goes above this value, the current step ends. Sentences already finished are
    ''' drawn at this opacity on later repaints.
    ''' </summary>
    Private _MaxAlpha As Integer = 253
    ''' <summary>
    ''' Number, 1 to 5, of the sentence being faded in. A value of 6 means every sentence is done.
    ''' </summary>
    Private _Step As Integer = 1
    ''' <summary>
    ''' Ticks left before the fade starts. While it is nonzero, every Paint handler draws nothing
    ''' and each tick only counts down.
    ''' </summary>
    Private _TimeWait As Integer = 0
    Private _SentenceLen As Integer = 0

    ''' <summary>
    ''' The form does not navigate by itself; these clicks only raise events for whatever code
    ''' subscribes to them.
    ''' </summary>
    Private Sub PictureBoxSuite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSuite.Click
        RaiseEvent ShowNextStep()
    End Sub

    Private Sub PictureBoxRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxRetour.Click
        RaiseEvent ShowBackStep()
    End Sub

    ''' <summary>
    ''' Draws the first sentence by hand instead of using the label's Text, which is cleared on
    ''' show. At step 1 it uses the fading alpha, at later steps _MaxAlpha, and before that, or
    ''' during the countdown, it draws nothing.
    ''' </summary>
    Private Sub LabelAnim1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim1.Paint
        If _TimeWait = 0 Then
            Dim sentences As New Collection
            Dim authorizeToWrite As Boolean = False
            Dim alpha As Integer

            sentences.Add("- Nombre de patients atteints de pathologies cancéreuses est en pleine augmentation.") 'Première ligne

            If _Step = 1 Then
                alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 1 Then
                authorizeToWrite = True
                alpha = _MaxAlpha
            End If

            If authorizeToWrite Then
                Dim i As Integer

                With e.Graphics
                    'Anti-alias (texte lissé)
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim brush As New SolidBrush(Color.FromArgb(alpha, Color.SlateGray))

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        ' Each line sits 18 pixels below the one before it, so a second line lands
                        ' at y = 18.
                        .DrawString(sentences.Item(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    ' The font and brush are created on each paint, so they are disposed here
                    ' every time.
                    LineFont.Dispose()
                    brush.Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same drawing as the first label but tied to step 2; its sentence is split over two lines.
    ''' </summary>
    Private Sub LabelAnim2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim2.Paint
        If _TimeWait = 0 Then
            Dim sentences As New Collection
            Dim authorizeToWrite As Boolean = False
            Dim alpha As Integer

            sentences.Add("- Demande continue et croissante des chimiothérapies aux unités de préparation des") 'Première ligne
            sentences.Add("cytotoxiques de la pharmacie.") 'Deuxième ligne

            If _Step = 2 Then
                alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 2 Then
                authorizeToWrite = True
                alpha = _MaxAlpha
            End If

            If authorizeToWrite Then
                Dim i As Integer

                With e.Graphics
                    'Anti-alias (texte lissé)
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim brush As New SolidBrush(Color.FromArgb(alpha, Color.SlateGray))

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        .DrawString(sentences.Item(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    LineFont.Dispose()
                    brush.Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, tied to step 3.
    ''' </summary>
    Private Sub LabelAnim3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim3.Paint
        If _TimeWait = 0 Then
            Dim sentences As New Collection
            Dim authorizeToWrite As Boolean = False
            Dim alpha As Integer

            sentences.Add("- Pas d’augmentation proportionnelle du personnel pharmaceutique.") 'Première ligne

            If _Step = 3 Then
                alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 3 Then
                authorizeToWrite = True
                alpha = _MaxAlpha
            End If

            If authorizeToWrite Then
                Dim i As Integer

                With e.Graphics
                    'Anti-alias (texte lissé)
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim brush As New SolidBrush(Color.FromArgb(alpha, Color.SlateGray))

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        .DrawString(sentences.Item(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    LineFont.Dispose()
                    brush.Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, tied to step 4.
    ''' </summary>
    Private Sub LabelAnim4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim4.Paint
        If _TimeWait = 0 Then
            Dim sentences As New Collection
            Dim authorizeToWrite As Boolean = False
            Dim alpha As Integer

            sentences.Add("- Assurance qualité requise.") 'Première ligne

            If _Step = 4 Then
                alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 4 Then
                authorizeToWrite = True
                alpha = _MaxAlpha
            End If

            If authorizeToWrite Then
                Dim i As Integer

                With e.Graphics
                    'Anti-alias (texte lissé)
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim brush As New SolidBrush(Color.FromArgb(alpha, Color.SlateGray))

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        .DrawString(sentences.Item(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    LineFont.Dispose()
                    brush.Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last sentence, tied to step 5. Unlike the others, its colour changes once its alpha reaches
    ''' the threshold.
    ''' </summary>
    Private Sub LabelAnim5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim5.Paint
        If _TimeWait = 0 Then
            Dim sentences As New Collection
            Dim authorizeToWrite As Boolean = False
            Dim alpha As Integer

            sentences.Add("Une réflexion sur l'optimisation de l'organisation au sein des unités de préparation s'avère") 'Première ligne
            sentences.Add("indispensable.") 'Deuxième ligne

            If _Step = 5 Then
                alpha = _Alpha
                authorizeToWrite = True
            ElseIf _Step > 5 Then
                authorizeToWrite = True
                alpha = _MaxAlpha
            End If

            If authorizeToWrite Then
                Dim i As Integer

                With e.Graphics
                    'Anti-alias (texte lissé)
                    .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim brush As SolidBrush
                    ' At _MaxAlpha or above the conclusion turns orange and the arrow appears.
                    ' That happens at 254 during its own fade, and on every repaint once _Step
                    ' passes 5.
                    If alpha < _MaxAlpha Then
                        brush = New SolidBrush(Color.FromArgb(alpha, Color.SlateGray))
                    Else
                        brush = New SolidBrush(Color.FromArgb(255, Color.DarkOrange))
                        ' Because the picture is shown from inside Paint, it appears on the first
                        ' paint that reaches the threshold. It stays visible until the form is
                        ' shown again.
                        PictureBoxConclusion.Visible = True
                    End If

                    Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                    For i = 1 To sentences.Count
                        .DrawString(sentences.Item(i), LineFont, brush, 0, 0 + ((i - 1) * 18))
                    Next
                    LineFont.Dispose()
                    brush.Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick first spends the countdown, then fades one step. Example: step 1 goes
    ''' 1→3→…→253→255. On the next tick 255 &gt; 253, so step 2 starts at alpha 0 and climbs 2, 4, …
    ''' 254 before it advances in turn.
    ''' </summary>
    Private Sub TimerText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText.Tick
        If _TimeWait = 0 Then
            If _Alpha > _MaxAlpha Then
                ' Each step takes 127 fade ticks plus this one advancing tick.
                _Step = _Step + 1
                ' The next sentence's fade starts from 0.
                _Alpha = 0

                If _Step > 5 Then
                    'Animation terminée
                    TimerText.Enabled = False
                End If
            Else
                _Alpha = _Alpha + 2
                ' Only the current label is refreshed. Finished labels keep their last drawing
                ' until Windows repaints them, and then they use _MaxAlpha.
                CType(_AnimLabels.Item(_Step.ToString), Label).Refresh()
            End If
        Else
            ' Counts down the initial blank period one tick at a time.
            _TimeWait = _TimeWait - 1
        End If
    End Sub

    ''' <summary>
    ''' Every time the form is shown, the animation restarts from the first sentence with blank
    ''' labels.
    ''' </summary>
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            ' The text is cleared so that only the sentence drawn in Paint appears on each label.
            LabelAnim1.Text = ""
            LabelAnim2.Text = ""
            LabelAnim3.Text = ""
            LabelAnim4.Text = ""
            LabelAnim5.Text = ""

            'initialisation des variables
            _AnimLabels = New Collection
            _AnimLabels.Add(LabelAnim1, "1")
            _AnimLabels.Add(LabelAnim2, "2")
            _AnimLabels.Add(LabelAnim3, "3")
            _AnimLabels.Add(LabelAnim4, "4")
            _AnimLabels.Add(LabelAnim5, "5")
            ' Gives 20 timer ticks of blank labels before the first fade begins.
            _TimeWait = 20
            _Alpha = 1
            _Step = 1
            ' The picture stays hidden until the fifth sentence reaches the orange state in its
            ' Paint handler.
            PictureBoxConclusion.Visible = False
            'Init Timer
            TimerText.Enabled = True
        Else
            'fermeture du timer
            TimerText.Enabled = False
        End If
    End Sub
End Class
