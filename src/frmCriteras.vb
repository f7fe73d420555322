''' <summary>
''' Collects seven pairwise comparisons between criteria. Each comparison is picked from a
''' five-entry combo box and written as a reciprocal pair of cells into matrices held by
''' App.Criteras: a 3x3 niveauI, a 3x3 niveauII_1 and a 2x2 niveauII_2. Hovering a criterion label
''' or a combo box fills LabelInfo with explanatory French text through SetInfoText, and hovering a
''' combo box also raises ChangeImage with the same pair index. On load, saved selections are
''' restored from App.Criteras.DataSource, with each combo box looked up by name in CritereList.
''' Either step button runs BuildResult, which copies the matrices into App.Matrice, runs its Calc
''' methods, rebuilds and writes the saved rows, and only then raises the navigation event.
''' </summary>
Public Class frmCriteras
    ''' <summary>
    ''' One-based VB Collection of the seven comparison combo boxes, keyed by control name. Load
    ''' fills it and uses the keys to find a box from a saved "Name" value. BuildResult walks it
    ''' from 1 to Count, so the saved rows follow the order of the Add calls in Load.
    ''' </summary>
    Private CritereList As New Collection
    Public Event ShowNextStep()
    Public Event ShowBackStep()
    ''' <summary>
    ''' Index 1 to 7 identifies the hovered comparison pair and matches the SetInfoText index for
    ''' that pair; Load raises it with 0.
    ''' </summary>
    Public Event ChangeImage(ByVal Index As Integer)
    ''' <summary>
    ''' Rebuilds the help text for one comparison pair: 1 client/nature, 2 client/financier, 3
    ''' nature/financier, 4 volume/répétitivité, 5 volume/intervalle, 6 répétitivité/intervalle, 7
    ''' difficulté/stabilité. Each case appends the two criterion descriptions, and any index
    ''' outside 1 to 7 leaves the label empty.
    ''' </summary>
    Private Sub SetInfoText(ByVal Index As Integer)
        ' Every case appends with &=, so clearing first keeps text from earlier hovers from piling
        ' up.
        LabelInfo.Text = ""
        Select Case Index

            Case 1
                LabelInfo.Text &= _
                "Le critère ""Client"" regroupe les considérations sur le Volume de préparations, la répétitivité de la dose et l'intervalle prescription/administration prévue." & _
                "Le client est l’hôpital mais peut également être un service (oncologie, hématologie…) ou un pôle."
                ' A carriage return character separates the first criterion's description from the
                ' second's.
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
                "Le critère ""Nature du médicament"" regroupe les considérations sur la difficulté de manipulation et la stabilité."
            Case 2
                LabelInfo.Text &= _
               "Le critère ""Client"" regroupe les considérations sur le Volume de préparations, la répétitivité de la dose et l'intervalle prescription/administration prévue." & _
               "Le client est l’hôpital mais peut également être un service (oncologie, hématologie…) ou un pôle."
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
               "Le critère ""Financier"" : il ne prend en compte que le prix d’achat du médicament."
            Case 3
                LabelInfo.Text &= _
                "Le critère ""Nature du médicament"" : il regroupe les réflexions sur la difficulté de manipulation et la stabilité du médicament."
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
               "Le critère ""Financier"" : il ne prend en compte que le prix d’achat du médicament."

            Case 4
                LabelInfo.Text &= _
                         """Volume de préparations"" : le principe d’une préparation anticipée est d’autant plus pertinente que le volume annuel de préparations est important et que une même DCI est fréquemment préparée. Ce volume peut être analysé selon la période calendaire choisie (année, trimestre, mois…)." & _
                         ""
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
                        """Répétitivité de la dose"" : ce critère traduit un protocole (ou un groupe de protocoles) qui reprend à J2, J3 …ou Jx le même médicament à la même dose. Ce critère peut être défini pour l’hôpital ou pour un service sous réserve de sa stabilité dans le conditionnement final."

            Case 5
                LabelInfo.Text &= _
                     """Volume de préparations"" : le principe d’une préparation anticipée est d’autant plus pertinente que le volume annuel de préparations est important et que une même DCI est fréquemment préparée. Ce volume peut être analysé selon la période calendaire choisie (année, trimestre, mois…)." & _
                     ""
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
      """Intervalle prescription/administration prévue "" : ce critère organisationnel correspond à la capacité de prescription à l’avance (exprimé en jours) par les médecins de l’hôpital ou d’un service (plus précis). Il ne correspond pas forcément  à la durée d’un cycle théorique mais doit être rattaché au planning patient du ou des services. Cette donnée devra être déterminée par la suite en jour(s) pour chacune des DCI."

            Case 6
                LabelInfo.Text &= _
                      """Répétitivité de la dose"" : ce critère traduit un protocole (ou un groupe de protocoles) qui reprend à J2, J3 …ou Jx le même médicament à la même dose. Ce critère peut être défini pour l’hôpital ou pour un service sous réserve de sa stabilité dans le conditionnement final."
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
 """Intervalle prescription/administration prévue "" : ce critère organisationnel correspond à la capacité de prescription à l’avance (exprimé en jours) par les médecins de l’hôpital ou d’un service (plus précis). Il ne correspond pas forcément  à la durée d’un cycle théorique mais doit être rattaché au planning patient du ou des services. Cette donnée devra être déterminée par la suite en jour(s) pour chacune des DCI."

            Case 7
                LabelInfo.Text &= _
                    """Difficulté de manipulation"" : la préparation de chaque DCI présente ses propres difficultés. Ce critère est lié à la manipulation et la nature (certaines DCI très visqueuses sont plus difficiles à prélever ou à injecter) et de la DCI."
                LabelInfo.Text &= Chr(13)
                LabelInfo.Text &= _
"""Stabilité"" : la durée de stabilité conditionne la fabrication par anticipation. Ainsi plus un médicament est stable plus il est favorisé pour être sélectionné pour la fabrication par anticipation."

        End Select
    End Sub
    ''' <summary>
    ''' Both labels of a pair call SetInfoText with the pair's index, so hovering either criterion
    ''' shows the same two-paragraph text. Label hovers do not raise ChangeImage; only the combo-box
    ''' hovers below do.
    ''' </summary>
    Private Sub Client1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelClient1.MouseHover
        SetInfoText(1)
    End Sub
    Private Sub Nature1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelNature1.MouseHover
        SetInfoText(1)
    End Sub
    Private Sub Client2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelClient2.MouseHover
        SetInfoText(2)
    End Sub
    Private Sub Financier1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelFinancier1.MouseHover
        SetInfoText(2)
    End Sub
    Private Sub Nature2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelNature2.MouseHover
        SetInfoText(3)
    End Sub
    Private Sub Financier2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelFinancier2.MouseHover
        SetInfoText(3)
    End Sub
    ''' <summary>
    ''' Volume appears in pairs 4 and 5, so LabelVolume1 shows pair 4's text and LabelVolume2 shows
    ''' pair 5's; the numbered labels for répétitivité and horizon follow the same scheme.
    ''' </summary>
    Private Sub Volume1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVolume1.MouseHover
        SetInfoText(4)
    End Sub
    Private Sub Repetitivite1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRepetitivite1.MouseHover
        SetInfoText(4)
    End Sub
    Private Sub Volume2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVolume2.MouseHover
        SetInfoText(5)
    End Sub
    Private Sub Horizon1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHorizon1.MouseHover
        SetInfoText(5)
    End Sub
    Private Sub Repetitivite2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRepetitivite2.MouseHover
        SetInfoText(6)
    End Sub
    Private Sub Horizon2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHorizon2.MouseHover
        SetInfoText(6)
    End Sub
    Private Sub Difficulte_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelDifficulte.MouseHover
        SetInfoText(7)
    End Sub
    Private Sub Stabilite_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelStabilite.MouseHover
        SetInfoText(7)
    End Sub
    ''' <summary>
    ''' Raises ChangeImage before the text is set, with the same index the label handlers use for
    ''' this pair, so the image and the text always refer to the same comparison.
    ''' </summary>
    Private Sub cboClientNature_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClientNature.MouseHover
        RaiseEvent ChangeImage(1)
        SetInfoText(1)
    End Sub
    Private Sub cboClientFinancier_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClientFinancier.MouseHover
        RaiseEvent ChangeImage(2)
        SetInfoText(2)
    End Sub
    Private Sub cboNatureFinancier_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNatureFinancier.MouseHover
        RaiseEvent ChangeImage(3)
        SetInfoText(3)
    End Sub
    Private Sub cboVolumeRepetitivite_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVolumeRepetitivite.MouseHover
        RaiseEvent ChangeImage(4)
        SetInfoText(4)
    End Sub
    Private Sub cboVolumeHorizon_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVolumeHorizon.MouseHover
        RaiseEvent ChangeImage(5)
        SetInfoText(5)
    End Sub
    Private Sub cboRepetitiviteHorizon_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepetitiviteHorizon.MouseHover
        RaiseEvent ChangeImage(6)
        SetInfoText(6)
    End Sub
    Private Sub cboDifficulteStabilite_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDifficulteStabilite.MouseHover
        RaiseEvent ChangeImage(7)
        SetInfoText(7)
    End Sub

#Region "Event Changes de comboBox"
    ''' <summary>
    ''' Maps the five combo entries onto a reciprocal pair of niveauI cells, rows and columns 0 and
    ''' 1: index 0 gives 9 and 1/9, 1 gives 5 and 1/5, 2 gives 1 and 1, 3 gives 1/5 and 5, 4 gives
    ''' 1/9 and 9. For example, index 3 stores 0.2 in (0,1) and 5 in (1,0), so each cell stays the
    ''' reciprocal of its mirror. Because / yields a Double in VB, 1 / 9 is stored as about 0.111
    ''' and not truncated to 0.
    ''' </summary>
    Private Sub cboClientNature_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClientNature.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen; the matrix is then left as it was and keeps
        ' its previous values.
        If cboClientNature.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboClientNature.SelectedIndex
                    Case 0
                        .niveauI(0, 1) = 9
                        .niveauI(1, 0) = 1 / 9

                    Case 1
                        .niveauI(0, 1) = 5
                        .niveauI(1, 0) = 1 / 5

                    Case 2
                        .niveauI(0, 1) = 1
                        .niveauI(1, 0) = 1

                    Case 3
                        .niveauI(0, 1) = 1 / 5
                        .niveauI(1, 0) = 5

                    Case 4
                        .niveauI(0, 1) = 1 / 9
                        .niveauI(1, 0) = 9
                End Select

            End With
        End If

    End Sub
    ''' <summary>
    ''' Same five-step scale as the first pair, written to niveauI cells (0,2) and (2,0). Index 1,
    ''' for instance, stores 5 in (0,2) and 0.2 in (2,0).
    ''' </summary>
    Private Sub cboClientFinancier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClientFinancier.SelectedIndexChanged
        If cboClientFinancier.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboClientFinancier.SelectedIndex
                    Case 0
                        .niveauI(0, 2) = 9
                        .niveauI(2, 0) = 1 / 9

                    Case 1
                        .niveauI(0, 2) = 5
                        .niveauI(2, 0) = 1 / 5

                    Case 2
                        .niveauI(0, 2) = 1
                        .niveauI(2, 0) = 1

                    Case 3
                        .niveauI(0, 2) = 1 / 5
                        .niveauI(2, 0) = 5

                    Case 4
                        .niveauI(0, 2) = 1 / 9
                        .niveauI(2, 0) = 9
                End Select

            End With

        End If
    End Sub
    ''' <summary>
    ''' Same scale for niveauI cells (1,2) and (2,1), the last off-diagonal pair of the 3x3 matrix.
    ''' With the two handlers above, all six off-diagonal cells of niveauI are set; the diagonal is
    ''' never written here.
    ''' </summary>
    Private Sub cboNatureFinancier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNatureFinancier.SelectedIndexChanged
        If cboNatureFinancier.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboNatureFinancier.SelectedIndex
                    Case 0
                        .niveauI(1, 2) = 9
                        .niveauI(2, 1) = 1 / 9

                    Case 1
                        .niveauI(1, 2) = 5
                        .niveauI(2, 1) = 1 / 5

                    Case 2
                        .niveauI(1, 2) = 1
                        .niveauI(2, 1) = 1

                    Case 3
                        .niveauI(1, 2) = 1 / 5
                        .niveauI(2, 1) = 5

                    Case 4
                        .niveauI(1, 2) = 1 / 9
                        .niveauI(2, 1) = 9
                End Select

            End With

        End If
    End Sub
    ''' <summary>
    ''' Works on the second matrix, niveauII_1. Cells (0,1) and (1,0) take the same 9, 5, 1, 1/5,
    ''' 1/9 values and their reciprocals for indices 0 to 4.
    ''' </summary>
    Private Sub cboVolumeRepetitivite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVolumeRepetitivite.SelectedIndexChanged
        If cboVolumeRepetitivite.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboVolumeRepetitivite.SelectedIndex
                    Case 0
                        .niveauII_1(0, 1) = 9
                        .niveauII_1(1, 0) = 1 / 9

                    Case 1
                        .niveauII_1(0, 1) = 5
                        .niveauII_1(1, 0) = 1 / 5

                    Case 2
                        .niveauII_1(0, 1) = 1
                        .niveauII_1(1, 0) = 1

                    Case 3
                        .niveauII_1(0, 1) = 1 / 5
                        .niveauII_1(1, 0) = 5

                    Case 4
                        .niveauII_1(0, 1) = 1 / 9
                        .niveauII_1(1, 0) = 9
                End Select

            End With

        End If

    End Sub
    ''' <summary>
    ''' Sets niveauII_1 cells (0,2) and (2,0). Index 4, for instance, stores about 0.111 in (0,2)
    ''' and 9 in (2,0).
    ''' </summary>
    Private Sub cboVolumeHorizon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVolumeHorizon.SelectedIndexChanged
        If cboVolumeHorizon.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboVolumeHorizon.SelectedIndex
                    Case 0
                        .niveauII_1(0, 2) = 9
                        .niveauII_1(2, 0) = 1 / 9

                    Case 1
                        .niveauII_1(0, 2) = 5
                        .niveauII_1(2, 0) = 1 / 5

                    Case 2
                        .niveauII_1(0, 2) = 1
                        .niveauII_1(2, 0) = 1

                    Case 3
                        .niveauII_1(0, 2) = 1 / 5
                        .niveauII_1(2, 0) = 5

                    Case 4
                        .niveauII_1(0, 2) = 1 / 9
                        .niveauII_1(2, 0) = 9
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Sets niveauII_1 cells (1,2) and (2,1), completing the off-diagonal cells of that 3x3 matrix.
    ''' </summary>
    Private Sub cboRepetitiviteHorizon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepetitiviteHorizon.SelectedIndexChanged
        If cboRepetitiviteHorizon.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboRepetitiviteHorizon.SelectedIndex
                    Case 0
                        .niveauII_1(1, 2) = 9
                        .niveauII_1(2, 1) = 1 / 9

                    Case 1
                        .niveauII_1(1, 2) = 5
                        .niveauII_1(2, 1) = 1 / 5

                    Case 2
                        .niveauII_1(1, 2) = 1
                        .niveauII_1(2, 1) = 1

                    Case 3
                        .niveauII_1(1, 2) = 1 / 5
                        .niveauII_1(2, 1) = 5

                    Case 4
                        .niveauII_1(1, 2) = 1 / 9
                        .niveauII_1(2, 1) = 9
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' niveauII_2 is 2x2, so this single combo box fills its only off-diagonal pair, (0,1) and
    ''' (1,0), on the same scale.
    ''' </summary>
    Private Sub cboDifficulteStabilite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDifficulteStabilite.SelectedIndexChanged
        If cboDifficulteStabilite.SelectedIndex <> -1 Then
            With App.Criteras
                Select Case cboDifficulteStabilite.SelectedIndex
                    Case 0
                        .niveauII_2(0, 1) = 9
                        .niveauII_2(1, 0) = 1 / 9

                    Case 1
                        .niveauII_2(0, 1) = 5
                        .niveauII_2(1, 0) = 1 / 5

                    Case 2
                        .niveauII_2(0, 1) = 1
                        .niveauII_2(1, 0) = 1

                    Case 3
                        .niveauII_2(0, 1) = 1 / 5
                        .niveauII_2(1, 0) = 5

                    Case 4
                        .niveauII_2(0, 1) = 1 / 9
                        .niveauII_2(1, 0) = 9
                End Select
            End With
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Pushes the current comparisons into App.Matrice and persists the selections. Each matrix is
    ''' copied in full, diagonal included, and its Calc method runs only after all of its cells are
    ''' filled; calling it earlier would compute from stale cells. The diagonal values come from
    ''' whatever App.Criteras already holds, because this form never assigns them.
    ''' </summary>
    Private Sub BuildResult()
        With App.Criteras

            App.Matrice(0, 0) = .niveauI(0, 0)
            App.Matrice(0, 1) = .niveauI(0, 1)
            App.Matrice(0, 2) = .niveauI(0, 2)

            App.Matrice(1, 0) = .niveauI(1, 0)
            App.Matrice(1, 1) = .niveauI(1, 1)
            App.Matrice(1, 2) = .niveauI(1, 2)

            App.Matrice(2, 0) = .niveauI(2, 0)
            App.Matrice(2, 1) = .niveauI(2, 1)
            App.Matrice(2, 2) = .niveauI(2, 2)
            ' First-level cells are assigned through App.Matrice itself, while the two
            ' second-level matrices go through armatriceII_1 and armatriceII_2.
            App.Matrice.CalcNivI()

            App.Matrice.armatriceII_1(0, 0) = .niveauII_1(0, 0)
            App.Matrice.armatriceII_1(0, 1) = .niveauII_1(0, 1)
            App.Matrice.armatriceII_1(0, 2) = .niveauII_1(0, 2)

            App.Matrice.armatriceII_1(1, 0) = .niveauII_1(1, 0)
            App.Matrice.armatriceII_1(1, 1) = .niveauII_1(1, 1)
            App.Matrice.armatriceII_1(1, 2) = .niveauII_1(1, 2)

            App.Matrice.armatriceII_1(2, 0) = .niveauII_1(2, 0)
            App.Matrice.armatriceII_1(2, 1) = .niveauII_1(2, 1)
            App.Matrice.armatriceII_1(2, 2) = .niveauII_1(2, 2)
            App.Matrice.CalcNivII_1()

            ' Only four cells are copied for the 2x2 matrix before CalcNivII_2.
            App.Matrice.armatriceII_2(0, 0) = .niveauII_2(0, 0)
            App.Matrice.armatriceII_2(0, 1) = .niveauII_2(0, 1)
            App.Matrice.armatriceII_2(1, 0) = .niveauII_2(1, 0)
            App.Matrice.armatriceII_2(1, 1) = .niveauII_2(1, 1)
            App.Matrice.CalcNivII_2()

        End With

        Dim I As Integer

        With App.Criteras
            ' Rows are cleared first, so after each save the table holds exactly one row per combo
            ' box in CritereList, seven in all, in insertion order.
            .DataSource.Rows.Clear()
            Dim row As DataRow
            ' The loop starts at 1 because VB Collection indexing is one-based.
            For I = 1 To CritereList.Count
                row = App.Criteras.DataSource.NewRow
                ' The stored name is the control name, which is also the key each box was added
                ' under in Load. That is what lets Load find the box again from this row.
                row("Name") = CType(CritereList(I), ComboBox).Name
                row("Index") = CType(CritereList(I), ComboBox).SelectedIndex
                ' Recomputes the same pair of values the SelectedIndexChanged handlers wrote.
                ' Value1 is the forward cell and Value2 is its reciprocal; for index 1, Value1 is
                ' 5 and Value2 is 0.2.
                Select Case CType(CritereList(I), ComboBox).SelectedIndex

                    Case 0
                        row("Value1") = 9
                        row("Value2") = 1 / 9

                    Case 1
                        row("Value1") = 5
                        row("Value2") = 1 / 5

                    Case 2
                        row("Value1") = 1
                        row("Value2") = 1

                    Case 3
                        row("Value1") = 1 / 5
                        row("Value2") = 5

                    Case 4
                        row("Value1") = 1 / 9
                        row("Value2") = 9
                    ' An unselected box has SelectedIndex -1, so its row stores Index -1 with both
                    ' values set to 0.
                    Case Else
                        row("Value1") = 0
                        row("Value2") = 0
                End Select
                .DataSource.Rows.Add(row)
            Next
        End With

        ' Persistence happens on both the Next and the Back button, so a selection is saved
        ' whichever way the user leaves the step.
        App.Criteras.Write()

    End Sub
    ''' <summary>
    ''' Restores the saved selections into the combo boxes. Setting SelectedIndex raises
    ''' SelectedIndexChanged, so this also rewrites the matching matrix cells in App.Criteras from
    ''' the saved indices.
    ''' </summary>
    Private Sub frmCriteras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing first lets Load run again on the same instance; Collection.Add throws when a
        ' key is already present.
        CritereList.Clear()
        ' Keys must equal the control names, because Load looks boxes up by the "Name" column that
        ' BuildResult fills from ComboBox.Name.
        CritereList.Add(Me.cboClientNature, "cboClientNature")
        CritereList.Add(Me.cboClientFinancier, "cboClientFinancier")
        CritereList.Add(Me.cboNatureFinancier, "cboNatureFinancier")
        CritereList.Add(Me.cboVolumeRepetitivite, "cboVolumeRepetitivite")
        CritereList.Add(Me.cboVolumeHorizon, "cboVolumeHorizon")
        CritereList.Add(Me.cboRepetitiviteHorizon, "cboRepetitiviteHorizon")
        CritereList.Add(Me.cboDifficulteStabilite, "cboDifficulteStabilite")

        Dim i As Integer
        With App.Criteras.DataSource
            For i = 0 To App.Criteras.DataSource.Rows.Count - 1

                ' IsNumeric rejects values such as DBNull or non-numeric text in the Index column;
                ' those rows clear the box's selection to -1 and leave its matrix cells untouched.
                If IsNumeric(.Rows(i).Item("Index")) Then
                    CType(CritereList.Item(.Rows(i).Item("Name")), ComboBox).SelectedIndex = .Rows(i).Item("Index")

                Else
                    CType(CritereList.Item(.Rows(i).Item("Name")), ComboBox).SelectedIndex = -1

                End If

            Next
        End With
        ' Zero is an index no hover handler raises, so listeners receive it once per load, after
        ' all selections are restored.
        RaiseEvent ChangeImage(0)
    End Sub
    ''' <summary>
    ''' BuildResult runs before ShowNextStep is raised, so whatever handles the event sees the
    ''' updated App.Matrice and the freshly written criteria data.
    ''' </summary>
    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        BuildResult()
        RaiseEvent ShowNextStep()


    End Sub

    ''' <summary>
    ''' Going back also rebuilds and writes the results, so the selections made on this step are
    ''' kept.
    ''' </summary>
    Private Sub PictureBoxEtapePrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapePrec.Click
        BuildResult()
        RaiseEvent ShowBackStep()
    End Sub
End Class
