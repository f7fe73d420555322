Public Class frmMain

    Public Sub ShowFormIntro()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        ' Controls.Clear removes the previous child forms from the panels without disposing them.
        ' The App instances are reused, so their state persists between screens.
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = False
        ' Intro pages hide the list and its splitter. PanelCenter is docked Fill, so it takes over
        ' the freed width.
        Me.SplitterLeft.Visible = False
        
        'Affectation
        App.frmIntro.TopLevel = False
        App.frmIntro.Dock = DockStyle.Fill
        'Affichage
        PanelCenter.Controls.Add(App.frmIntro)
        App.frmIntro.Show()

    End Sub

    Public Sub ShowFormProblematique()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = False
        Me.SplitterLeft.Visible = False
        
        'Affectation
        App.frmProblematique.TopLevel = False
        App.frmProblematique.Dock = DockStyle.Fill
        'Affichage
        PanelCenter.Controls.Add(App.frmProblematique)
        App.frmProblematique.Show()

    End Sub

    Public Sub ShowFormContext()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = False
        Me.SplitterLeft.Visible = False
        
        'Affectation
        App.frmContext.TopLevel = False
        App.frmContext.Dock = DockStyle.Fill
        'Affichage
        PanelCenter.Controls.Add(App.frmContext)
        App.frmContext.Show()

    End Sub

    Public Sub ShowFormEnjeux()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = False
        Me.SplitterLeft.Visible = False
        
        'Affectation
        App.frmEnjeux.TopLevel = False
        App.frmEnjeux.Dock = DockStyle.Fill
        'Affichage
        PanelCenter.Controls.Add(App.frmEnjeux)
        App.frmEnjeux.Show()

    End Sub

    Public Sub ShowFormConclusion()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = False
        Me.SplitterLeft.Visible = False
        
        'Affectation
        App.frmConclusion.TopLevel = False
        App.frmConclusion.Dock = DockStyle.Fill
        'Affichage
        PanelCenter.Controls.Add(App.frmConclusion)
        App.frmConclusion.Show()

    End Sub

    Public Sub ShowFormDci()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetImageDiagram(False)
        ' The DCI screen is the only caller that passes True. Every other screen that shows the
        ' list resets it to False.
        App.frmLists.SetUpdateMode(True)

        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill
        ' The list form is moved into PanelLeft again on every screen change, because the Clear
        ' above removed it.
        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant à la définition des DCI
        App.frmDci.TopLevel = False
        App.frmDci.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmDci)
        App.frmDci.Show()

    End Sub

    Public Sub ShowFormVolumes()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetUpdateMode(False)
        App.frmLists.SetImageDiagram(False)


        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill


        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant à la gestion des volumes
        App.frmVolumes.TopLevel = False
        App.frmVolumes.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmVolumes)
        App.frmVolumes.Show()

    End Sub

    Public Sub ShowFormCriteras()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetImageDiagram(True)
        App.frmLists.SetUpdateMode(False)

        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill

        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant à la gestion des critères
        ' The screen it replaces was taken out of the panel above and is shown no more.
        App.frmCriteras.Dispose()
        App.frmCriteras = New frmCriteras()
        App.frmCriteras.TopLevel = False
        App.frmCriteras.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmCriteras)
        App.frmCriteras.Show()

    End Sub

    Public Sub ShowFormStatistics()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetUpdateMode(False)
        App.frmLists.SetImageDiagram(False)

        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill

        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant à la gestion de statistiques
        App.frmStatistics.TopLevel = False
        App.frmStatistics.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmStatistics)
        App.frmStatistics.Show()
        App.frmStatistics.ShowResult()

    End Sub

    Public Sub ShowFormTarifications()

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetUpdateMode(False)
        App.frmLists.SetImageDiagram(False)

        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill

        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant à la gestion des tarifications
        App.frmTarifications.TopLevel = False
        App.frmTarifications.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmTarifications)
        App.frmTarifications.Show()


    End Sub

    ''' <summary>
    ''' Shows any form in the centre with the DCI list on the left. Value must not be Nothing.
    ''' SetUpdateMode is not called here, so the list keeps whatever mode the previous screen left
    ''' it in.
    ''' </summary>
    Public Sub ShowNextForm(ByVal Value As Form)

        'Nettoyage
        Me.PanelLeft.Controls.Clear()
        Me.PanelCenter.Controls.Clear()
        'Propriétés
        Me.PanelLeft.Visible = True
        Me.SplitterLeft.Visible = True

        App.frmLists.SetImageDiagram(False)

        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill

        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        'Affectation de la valeur du Form courant
        Value.TopLevel = False
        Value.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(Value)
        Value.Show()

    End Sub

    Private Sub PictureBoxSommaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSommaire.Click
        ' The summary button leads to the DCI screen.
        ShowFormDci()
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Runs only when the close was not cancelled. Settings are saved before Application.Exit
        ' closes the remaining forms.
        My.Settings.Save()
        'Fermeture de l'application
        Application.Exit()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Confirmation de la fermeture
        Dim answer As Integer
        ' FormClosing fires for every close reason, so this prompt also appears when Windows
        ' itself is shutting down. Any answer other than No lets the close go ahead.
        answer = MessageBox.Show("Souhaitez-vous fermer l'application ?", "Fermeture", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The application always starts on the introduction page.
        ShowFormIntro()
    End Sub

    Public Sub ShowFormResultats()

        ' Both sets are repopulated first so that the ErrorCount values tested below reflect the
        ' current input, not a previous pass.
        App.Criteras.Populate()
        App.Specifications.Populate()

        ' The results screen opens only when both error counts are zero. If the user answers No,
        ' nothing changes and the current screen stays.
        If (App.Criteras.ErrorCount <> 0) Or _
            (App.Specifications.ErrorCount <> 0) Then
            ' Criteria errors are checked first. When both sets have errors, only the criteria
            ' message is shown, and the specification errors surface on a later attempt.
            If App.Criteras.ErrorCount <> 0 Then
                Dim answer As Integer
                answer = MessageBox.Show("La rubrique ""Jugement des critères de fabrication"" n'est pas correctement renseignée  ..." & vbCr & vbCr & "Souhaitez vous le faire maintenant ?", "Saisie incomplète", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If answer = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    ShowFormCriteras()
                    Exit Sub
                End If
            ElseIf App.Specifications.ErrorCount <> 0 Then
                Dim answer As Integer
                answer = MessageBox.Show("La rubrique ""Caractéristiques des DCI"" n'est pas correctement renseignée  ..." & vbCr & vbCr & "Souhaitez vous le faire maintenant ?", "Saisie incomplète", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If answer = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    ' Errors in "Caractéristiques des DCI" send the user to the volumes screen,
                    ' not the DCI screen.
                    ShowFormVolumes()
                    Exit Sub
                End If
            End If
        End If

        'Nettoyage
        PanelLeft.Controls.Clear()
        PanelCenter.Controls.Clear()
        'Propriétés
        PanelLeft.Visible = True
        SplitterLeft.Visible = True

        App.frmLists.SetImageDiagram(False)
        App.frmLists.SetUpdateMode(False)
        'Affectation de la valeur du Form courant à la liste des DCI
        App.frmLists.TopLevel = False
        App.frmLists.Dock = DockStyle.Fill
        PanelLeft.Controls.Add(App.frmLists)
        App.frmLists.Show()

        App.frmResultats.TopLevel = False
        App.frmResultats.Dock = DockStyle.Fill
        PanelCenter.Controls.Add(App.frmResultats)
        App.frmResultats.Show()
        ' Results are rebuilt each time this screen is opened, after the form has been added and
        ' shown.
        App.frmResultats.PopulateResults()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' This button returns to the introduction page.
        ShowFormIntro()
    End Sub

End Class
