' A list-management panel whose handlers let the user open a list from the ini files under
' DataFolder, create or duplicate one through the CreerRepert dialog, delete the current list's
' folder, or move on to later steps. None of them load data; they raise events, and the host code
' does the loading and screen changes. Selection state lives in shared values (CurrentFilePath,
' CurrentFileName, CurrentDirectoryPath, CurrentCritereItems) that the handlers read to decide
' whether to go on. Only removal writes them. Navigation events are raised only once a list is
' chosen, and most also require at least one item.
Imports System.IO

Public Class frmDci

#Region "__Events"
    ''' <summary>
    ''' Carries the full path returned by the open or create dialog, so the handler can load that
    ''' list and set the shared Current values.
    ''' </summary>
    Public Event ListSelected(ByVal FilePath As String)
    Public Event ListRemoved()
    Public Event ShowNextStep()
    Public Event ShowCaracteristiques()
    Public Event ShowResultats()
#End Region

#Region "__Events Methods"

    Private Sub LabelOpenList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelOpenList.Click
        Dim OpenDialog As New OpenFileDialog
        ' The dialog starts in DataFolder and shows only .ini files; cancelling raises nothing.
        OpenDialog.Filter = "ini files (*.ini)|*.ini"
        OpenDialog.InitialDirectory = DataFolder
        If OpenDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            RaiseEvent ListSelected(OpenDialog.FileName)
        End If
        ' Dispose is called explicitly because a form shown with ShowDialog is not disposed when
        ' it closes; FileName has already been read by then.
        OpenDialog.Dispose()
    End Sub

    Private Sub LinkLabelNextStep_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Two checks run in order: a list path must be set, then the list must hold at least one
        ' item. Each failure shows its own warning instead of raising ShowNextStep.
        If CurrentFilePath <> "" Then
            If CurrentCritereItems.Count > 0 Then
                RaiseEvent ShowNextStep()
            Else
                MessageBox.Show("La liste des DCI doit comporter un élément au minimum ...", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Vous devez ouvrir ou créer une liste ...", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LabelNewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelNewList.Click
        Dim NewDirectory As New CreerRepert("")
        If NewDirectory.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            RaiseEvent ListSelected(NewDirectory.FileName)
        End If
        NewDirectory.Dispose()
    End Sub

    Private Sub LabelDuplicateList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelDuplicateList.Click
        If CurrentFilePath = "" Then
            MessageBox.Show("Vous devez sélectionner une liste ...", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Duplication passes the current list's path to CreerRepert, where creating a new list
            ' passes an empty string; either way the dialog's FileName becomes the selected list.
            Dim NewDirectory As New CreerRepert(CurrentFilePath)
            If NewDirectory.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RaiseEvent ListSelected(NewDirectory.FileName)
            End If
            NewDirectory.Dispose()
        End If
    End Sub

    Private Sub LabelRemoveList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRemoveList.Click
        Dim SearchFile() As String
        If CurrentFileName <> "" Then
            If MessageBox.Show("Etes-vous sûr de vouloir effacer la liste " + CurrentFileName + " ?", "Suppression", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Try
                    ' Only top-level files are deleted; Directory.Delete without the recursive
                    ' flag then needs the folder to be empty, so a remaining subfolder throws and
                    ' lands in the catch.
                    SearchFile = System.IO.Directory.GetFiles(CurrentDirectoryPath)
                    Dim i As Integer
                    For i = 0 To SearchFile.GetUpperBound(0) Step 1
                        System.IO.File.Delete(SearchFile(i))
                    Next i
                    ' The working directory moves to DataFolder first so the process does not hold
                    ' the folder being deleted as its current directory, which Windows would
                    ' refuse to remove.
                    Directory.SetCurrentDirectory(DataFolder)
                    Directory.Delete(CurrentDirectoryPath)
                    ' Shared state is cleared only after the folder is gone; on any exception the
                    ' catch shows the message, leaves the Current values and items as they were,
                    ' and raises no ListRemoved.
                    CurrentDirectoryPath = ""
                    CurrentFileName = ""
                    CurrentFilePath = ""
                    CurrentCritereItems.Clear()
                    RaiseEvent ListRemoved()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub LabelJugement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelJugement.Click
        If CurrentFileName = "" Then
            MessageBox.Show("Vous devez choisir ou créer une liste de DCI", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Unlike PictureBoxEtapeSuiv_Click, this route also refuses an empty list: a newly
            ' created list with zero items gets the warning.
            If CurrentCritereItems.Count <> 0 Then
                RaiseEvent ShowNextStep()
            Else
                MessageBox.Show("La liste des DCI ne contient aucun élément ...", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub LabelCaracteristique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCaracteristique.Click
        If CurrentFileName = "" Then
            MessageBox.Show("Vous devez choisir ou créer une liste de DCI", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If CurrentCritereItems.Count <> 0 Then
                ' Same two guards as the judgement label, leading to the characteristics step
                ' instead.
                RaiseEvent ShowCaracteristiques()
            Else
                MessageBox.Show("La liste des DCI ne contient aucun élément ...", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub LabelResultat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelResultat.Click
        If CurrentFileName = "" Then
            MessageBox.Show("Vous devez choisir ou créer une liste de DCI", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If CurrentCritereItems.Count <> 0 Then
                RaiseEvent ShowResultats()
            Else
                MessageBox.Show("La liste des DCI ne contient aucun élément ...", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub PictureBoxEtapeSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxEtapeSuiv.Click
        If CurrentFileName = "" Then
            MessageBox.Show("Vous devez choisir ou créer une liste de DCI", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Only a chosen list is required here; the item count is not checked before
            ' ShowNextStep.
            RaiseEvent ShowNextStep()
        End If
    End Sub

#End Region

End Class
