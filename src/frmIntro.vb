''' <summary>
''' Plays an intro in which four text blocks fade in one after another, and lets the user move on by
''' clicking a picture box, which raises ShowNextStep. When the form becomes visible, it clears the
''' label texts, keys the four labels "1" to "4", sets a 20-tick wait and starts TimerText; hiding
''' the form stops the timer. Each tick first counts down the wait, then raises _Alpha by 2 and
''' repaints only the label of the current _Step, moving to the next step once alpha passes
''' _MaxAlpha. Each label's Paint handler draws its own lines: at _Alpha while its step is current,
''' at _MaxAlpha once its step is past, and not at all before.
''' </summary>
Public Class frmIntro
    Public Event ShowNextStep()

    ''' <summary>
    ''' Labels keyed "1" to "4", so TimerText_Tick can look up the label for the current step with
    ''' _Step.ToString.
    ''' </summary>
    Private _AnimLabels As Collection
    ''' <summary>
    ''' Alpha used by the Paint handler of the label whose step is current; TimerText_Tick raises it
    ''' by 2 per tick.
    ''' </summary>
    Private _Alpha As Integer = 1
    Private _MaxAlpha As Integer = 253
    ''' <summary>
    ''' Number of the label now fading in; 5 means all four are done.
    ''' </summary>
    Private _Step As Integer = 1
    ''' <summary>
    ''' Timer ticks still to wait before any fading starts; while it is above zero, ticks only count
    ''' it down.
    ''' </summary>
    Private _TimeWait As Integer = 0
    Private _SentenceLen As Integer = 0

    Private Sub PictureBoxSuite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxSuite.Click
        ' Only raises the event, so moving to the next screen is left to whatever handles
        ' ShowNextStep.
        RaiseEvent ShowNextStep()
    End Sub

    Private Sub TimerText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerText.Tick
        If _TimeWait = 0 Then
            ' Alpha steps 1, 3, ..., 253, 255 for the first label, so the last repaint of a step
            ' uses 255, and the tick after that moves on. Later steps restart at 0 and end at 254,
            ' so each step takes 127 fading ticks plus one tick to advance.
            If _Alpha > _MaxAlpha Then
                _Step += 1
                _Alpha = 0
                ' The timer stops once step 5 is reached, before the lookup below could ask for a
                ' key "5" that does not exist.
                If _Step > 4 Then
                    TimerText.Enabled = False
                End If
            Else
                _Alpha += 2
                ' Only the current label is repainted, so a finished label keeps the last frame it
                ' drew until something else causes a repaint, which then uses _MaxAlpha.
                CType(_AnimLabels.Item(_Step.ToString), Label).Refresh()
            End If
        Else
            _TimeWait -= 1
        End If
    End Sub

    Private Sub frmIntro_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Empty texts keep the labels from drawing their own text under the text drawn in the
            ' Paint handlers.
            LabelAnim1.Text = ""
            LabelAnim2.Text = ""
            LabelAnim3.Text = ""
            LabelAnim4.Text = ""

            ' The collection is rebuilt each time the form is shown, so adding the same keys again
            ' cannot clash.
            _AnimLabels = New Collection
            _AnimLabels.Add(LabelAnim1, "1")
            _AnimLabels.Add(LabelAnim2, "2")
            _AnimLabels.Add(LabelAnim3, "3")
            _AnimLabels.Add(LabelAnim4, "4")
            ' Resetting the wait, alpha and step each time makes the whole animation replay from
            ' the start whenever the form is shown again.
            _TimeWait = 20
            _Alpha = 1
            _Step = 1
            TimerText.Enabled = True
        Else
            TimerText.Enabled = False
        End If
    End Sub

    Private Sub LabelAnim1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim1.Paint
        ' Only this handler checks the wait, because _Step is already 1 during it; the other
        ' labels stay blank as long as _Step is below their number.
        If _TimeWait = 0 Then   'si on n'attend plus, on affiche le texte
            Dim g As Graphics = e.Graphics
            Dim i As Integer, TextAnimAlpha As Integer, SentenceDraw As Boolean
            Dim TextAnim As New Collection
            SentenceDraw = False
            TextAnim.Add("Le logiciel développé LORRIZO utilise la méthode multicritère d’aide à la décision AHP")
            TextAnim.Add("(Analytic Hierarchic Process). Cette méthode est fondée sur le jugement des experts")
            TextAnim.Add("pharmaciens qui sont à l’origine du logiciel développé conjointement avec l’Institut Valmorin")
            TextAnim.Add("Norvelle.")
            ' If _Step is the current label's step, it fades with _Alpha; if the step has passed,
            ' it is drawn at _MaxAlpha. Otherwise SentenceDraw stays False and nothing is drawn.
            If _Step = 1 Then
                TextAnimAlpha = _Alpha
                SentenceDraw = True
            ElseIf _Step > 1 Then
                SentenceDraw = True
                TextAnimAlpha = _MaxAlpha
            End If

            If SentenceDraw Then
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                ' The brush and font are created on each paint and disposed at the end of it.
                Dim brush As New SolidBrush(Color.FromArgb(TextAnimAlpha, Color.SlateGray))
                Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                For i = 1 To TextAnim.Count
                    g.DrawString(TextAnim.Item(i), _
                    LineFont, _
                    brush, 0, 0 + (i - 1) * 18)
                Next
                LineFont.Dispose()
                brush.Dispose()
            End If
        End If
    End Sub

    Private Sub LabelAnim2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim2.Paint
        Dim g As Graphics = e.Graphics
        Dim i As Integer, TextAnimAlpha As Integer, SentenceDraw As Boolean
        Dim TextAnim As New Collection
        SentenceDraw = False
        TextAnim.Add("Lorrizo propose un outil d’aide à la décision au niveau de la préparation par anticipation des")
        TextAnim.Add("chimiothérapies. Ce logiciel permet une comparaison quantitative de DCI introduites par le")
        TextAnim.Add("pharmacien hospitalier  utilisateur en s’appuyant sur un ensemble de critères liés aux")
        TextAnim.Add("conditions locales de préparation ainsi qu’aux caractéristiques des médicaments")
        TextAnim.Add("anticancéreux.")
        ' Same as the first label, but it begins fading when _Step reaches 2.
        If _Step = 2 Then
            TextAnimAlpha = _Alpha
            SentenceDraw = True
        ElseIf _Step > 2 Then
            SentenceDraw = True
            TextAnimAlpha = _MaxAlpha
        End If

        If SentenceDraw Then
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            Dim brush As New SolidBrush(Color.FromArgb(TextAnimAlpha, Color.SlateGray))
            Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
            For i = 1 To TextAnim.Count
                g.DrawString(TextAnim.Item(i), _
                LineFont, _
                brush, 0, 0 + (i - 1) * 18)
            Next
            LineFont.Dispose()
            brush.Dispose()
        End If
    End Sub

    Private Sub LabelAnim3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim3.Paint
        Dim g As Graphics = e.Graphics
        Dim i As Integer, TextAnimAlpha As Integer, SentenceDraw As Boolean
        Dim TextAnim As New Collection
        SentenceDraw = False
        TextAnim.Add("Les résultats obtenus par ce logiciel fondé sur le jugement d’experts fournissent une aide à")
        TextAnim.Add("la décision quant au choix de la préparation par anticipation des traitements anticancéreux.")
        TextAnim.Add("L’utilisateur est donc le seul et unique responsable des décisions qu’il prend suite à la")
        TextAnim.Add("consultation de ces résultats.")
        ' This label fades at step 3 and is drawn fully once _Step is 4 or more.
        If _Step = 3 Then
            TextAnimAlpha = _Alpha
            SentenceDraw = True
        ElseIf _Step > 3 Then
            SentenceDraw = True
            TextAnimAlpha = _MaxAlpha
        End If

        If SentenceDraw Then
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            Dim brush As New SolidBrush(Color.FromArgb(TextAnimAlpha, Color.SlateGray))
            Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
            For i = 1 To TextAnim.Count
                g.DrawString(TextAnim.Item(i), _
                LineFont, _
                brush, 0, 0 + (i - 1) * 18)
            Next
            LineFont.Dispose()
            brush.Dispose()
        End If
    End Sub

    Private Sub LabelAnim4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim4.Paint
        Dim g As Graphics = e.Graphics
        Dim i As Integer, TextAnimAlpha As Integer, SentenceDraw As Boolean
        Dim TextAnim As New Collection
        SentenceDraw = False
        TextAnim.Add("Le logiciel considère comme critères discriminants de premier niveau quant au choix de")
        TextAnim.Add("préparer ou non un traitement anticancéreux par rapport à un autre les critères liés au")
        TextAnim.Add("client, les critères liés à la nature du médicament, et le critère financier. Dans un deuxième")
        TextAnim.Add("niveau, les critères liés au client sont détaillés en trois sous-critères : Volume de")
        TextAnim.Add("préparations, répétitivité de la dose et horizon de prescription. Les critères liés à la nature")
        TextAnim.Add("du médicament correspondent à deuxième niveau à la difficulté de manipulation du")
        TextAnim.Add("médicament et à la stabilité de ce dernier.")

        ' The last label is drawn fully only when _Step is 5, which is the step at which the timer
        ' stops.
        If _Step = 4 Then
            TextAnimAlpha = _Alpha
            SentenceDraw = True
        ElseIf _Step > 4 Then
            SentenceDraw = True
            TextAnimAlpha = _MaxAlpha
        End If

        If SentenceDraw Then
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            Dim brush As New SolidBrush(Color.FromArgb(TextAnimAlpha, Color.SlateGray))
            Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
            For i = 1 To TextAnim.Count
                g.DrawString(TextAnim.Item(i), _
                LineFont, _
                brush, 0, 0 + (i - 1) * 18)
            Next
            LineFont.Dispose()
            brush.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Sets the wait from the total length of the given strings: for 80 characters, (80 + 20) / 5
    ''' gives 20 ticks. CInt rounds halves to even, so 82 characters give 20.4, which becomes 20.
    ''' </summary>
    Private Sub SetTimeWait(ByVal Strings As Collection)
        Dim i As Integer, SentenceLen As Integer
        For i = 1 To Strings.Count
            SentenceLen += CStr(Strings(i)).Length
        Next
        _TimeWait = CInt((SentenceLen + 20) / 5)
    End Sub
End Class
