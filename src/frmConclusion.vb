''' <summary>
''' Shows a closing page whose three text blocks fade in one after another, and raises ShowBackStep
''' or ShowNextStep for the host when the user clicks back or forward. Each time the form becomes
''' visible, the animation state is reset and TimerText starts. The timer first counts down a wait,
''' then raises _Alpha and repaints the label of the current _Step. Each Paint handler reads the
''' shared _Step, _Alpha and _MaxAlpha to decide whether to draw its text and how opaque.
''' </summary>
Public Class frmConclusion

#Region "EVENTS"
    ''' <summary>
    ''' event pour afficher l'étape fabrication suivante
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ShowNextStep()

    ''' <summary>
    ''' event pour afficher l'étape précedente
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ShowBackStep()
#End Region

#Region "EVENTS HANDLERS"

    Private Sub PictureBoxRetour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxRetour.Click
        RaiseEvent ShowBackStep()
    End Sub
    Private Sub PictureBoxSuite_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxSuite.Click
        RaiseEvent ShowNextStep()
    End Sub

#Region "ANIMATIONS TEXT"
    ''' <summary>
    ''' Draws only after the start wait. While step 1 is current it uses the fading _Alpha, then the
    ''' fixed _MaxAlpha, so it stays shown while later blocks fade in.
    ''' </summary>
    Private Sub LabelAnim1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim1.Paint

        Dim sentence As New Collection
        Dim visibility As Boolean = False
        Dim Alpha As Integer

        If _TimeWait = 0 Then

            sentence.Add("- Choix d’un service clinique particulier (modification du nombre de prescripteurs, nouvelles")
            sentence.Add("orientations prises par l’établissement…),")
            sentence.Add("modification des pratiques de prescription (délai par rapport à l’administration…)")

            If _Step = 1 Then
                Alpha = _Alpha
                visibility = True
            ElseIf _Step > 1 Then
                visibility = True
                Alpha = _MaxAlpha
            End If

            If visibility Then
                Dim g As Graphics
                Dim i As Integer
                Dim MyBrush As SolidBrush

                g = e.Graphics

                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                MyBrush = New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

                Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
                ' Collection entries are 1-based, one per line, stacked 18 pixels apart: the third
                ' line is drawn at y = 36.
                For i = 1 To sentence.Count
                    g.DrawString(sentence(i), LineFont, MyBrush, 0, 0 + (i - 1) * 18)
                Next
                LineFont.Dispose()
                MyBrush.Dispose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same drawing tied to step 2, with no wait check: it stays blank until _Step reaches 2, which
    ''' only happens after the wait.
    ''' </summary>
    Private Sub LabelAnim2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim2.Paint
        Dim sentence As New Collection
        Dim visibility As Boolean = False
        Dim Alpha As Integer

        sentence.Add("- Innovation thérapeutique")


        If _Step = 2 Then
            Alpha = _Alpha
            visibility = True
        ElseIf _Step > 2 Then
            visibility = True
            Alpha = _MaxAlpha
        End If

        If visibility Then
            Dim g As Graphics
            Dim i As Integer
            Dim MyBrush As SolidBrush

            g = e.Graphics

            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            MyBrush = New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

            Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
            For i = 1 To sentence.Count
                g.DrawString(sentence(i), LineFont, MyBrush, 0, 0 + (i - 1) * 18)
            Next
            LineFont.Dispose()
            MyBrush.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Tied to step 3, and left at _MaxAlpha once the timer moves _Step to 4.
    ''' </summary>
    Private Sub LabelAnim3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LabelAnim3.Paint
        Dim sentence As New Collection
        Dim visibility As Boolean = False
        Dim Alpha As Integer

        sentence.Add("- Modification des données attenantes à la DCI: nombre de préparations ")
        sentence.Add("réalisées, stabilité, changement de présentations ou de conditionnements,")
        sentence.Add("doses protocolaires , prix (innovation, durant la vie du médicament,")
        sentence.Add("générique) …")

        If _Step = 3 Then
            Alpha = _Alpha
            visibility = True
        ElseIf _Step > 3 Then
            visibility = True
            Alpha = _MaxAlpha
        End If

        If visibility Then
            Dim g As Graphics
            Dim i As Integer
            Dim MyBrush As SolidBrush

            g = e.Graphics

            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            MyBrush = New SolidBrush(Color.FromArgb(Alpha, Color.SlateGray))

            Dim LineFont As New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
            For i = 1 To sentence.Count
                g.DrawString(sentence(i), LineFont, MyBrush, 0, 0 + (i - 1) * 18)
            Next
            LineFont.Dispose()
            MyBrush.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' The check comes before the increment. Step 1 starts at 1, climbs by 2 to 255 after 127
    ''' ticks, and advances on the next tick; later steps restart at 0 and peak at 254.
    ''' </summary>
    Private Sub TimerText_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerText.Tick
        Const MAX_STEP As Integer = 3
        If _TimeWait = 0 Then
            If _Alpha > _MaxAlpha Then
                _Step += 1
                _Alpha = 0

                ' Stopping here keeps the next tick from looking up key "4", which _AnimLabels
                ' does not hold.
                If _Step > MAX_STEP Then
                    TimerText.Enabled = False
                End If

            Else
                _Alpha += 2
                ' Only the current step's label is repainted; a finished label switches to
                ' _MaxAlpha only when something else repaints it.
                CType(_AnimLabels.Item(_Step.ToString), Label).Refresh()
            End If
        Else
            _TimeWait -= 1
        End If
    End Sub
#End Region

#End Region

#Region "ATTRIBUTES"
    ''' <summary>
    ''' Labels keyed "1" to "3" so TimerText can find the label for _Step by its string form.
    ''' </summary>
    Private _AnimLabels As Collection
    Private _Alpha As Integer = 1
    ''' <summary>
    ''' Opacity for finished blocks; at 253 or less, _Alpha + 2 never passes 255, the limit of
    ''' Color.FromArgb.
    ''' </summary>
    Private _MaxAlpha As Integer = 253
    Private _Step As Integer = 1
    Private _TimeWait As Integer = 0
    Private _SentenceLen As Integer = 0
#End Region

#Region "METHODES"
    ''' <summary>
    ''' Resets the animation on each show so it replays from the first block, and stops the timer
    ''' when hidden.
    ''' </summary>
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            'Initialisation des états d'apparition des labels
            LabelAnim1.Text = ""
            LabelAnim2.Text = ""
            LabelAnim3.Text = ""

            ' Rebuilt on each show, since adding an existing key to a Collection raises an error.
            _AnimLabels = New Collection
            _AnimLabels.Add(LabelAnim1, "1")
            _AnimLabels.Add(LabelAnim2, "2")
            _AnimLabels.Add(LabelAnim3, "3")

            _TimeWait = 50
            _Alpha = 1
            _Step = 1
            TimerText.Enabled = True
        Else
            TimerText.Enabled = False
        End If
    End Sub
#End Region
End Class
