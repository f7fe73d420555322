''' <summary>
''' Shows a list of DCI entries read from a text file, one per line, and lets the user add or remove
''' entries while the add/remove panel is visible. ShowDciContent loads the file into the shared
''' App.CurrentCritereItems sorted list, stores the path, directory and file name in App, refills
''' the list box, raises ItemCountChange, then reads and populates App.Criteras and
''' App.Specifications. Adding and removing both go through SaveDciList, which rewrites the whole
''' file from the sorted list and reloads it with ShowDciContent. A file must be loaded before any
''' save, since saving writes to App.CurrentFilePath.
''' </summary>
Public Class frmLists

#Region "Declarations"
    Private _UpdateMode As Boolean
    ''' <summary>
    ''' Raised after each successful load, which includes every add or remove because both reload
    ''' the file.
    ''' </summary>
    Public Event ItemCountChange()
#End Region

#Region "Procedure publiques"
    Public Sub SetUpdateMode(ByVal Value As Boolean)
        PanelAddRemoveDci.Visible = Value
        _UpdateMode = Value
    End Sub

    Public Sub SetImageDiagram(ByVal Value As Boolean)
        PictureBoxDiagram.Visible = Value
    End Sub

    Private Sub ShowItems(ByVal Items As SortedList)
        Dim item As DictionaryEntry
        ' The list box is rebuilt in the SortedList's key order, so entries appear sorted whatever
        ' their order in the file.
        ListBoxDci.Items.Clear()
        For Each item In Items
            ListBoxDci.Items.Add(item.Value)
        Next
    End Sub

    Public Sub ShowDciContent(ByVal FilePath As String)
        Try
            Dim ReadInput As System.IO.StreamReader
            ReadInput = New System.IO.StreamReader(FilePath)
            Dim tableau() As String

            If IsNothing(ReadInput) = False Then
                ' Emptied first so the shared list holds only this file's lines.
                App.CurrentCritereItems.Clear()
                Dim Temp As String = ""

                ' ReadLine returns Nothing at end of file, which ends the loop; blank lines are
                ' skipped.
                Do
                    Temp = ReadInput.ReadLine
                    ' Each line is both key and value. A repeated line names the same DCI, which
                    ' the list keeps once, so Add never throws while the file is open.
                    If IsNothing(Temp) = False And Temp <> "" AndAlso Not App.CurrentCritereItems.Contains(Temp) Then
                        App.CurrentCritereItems.Add(Temp, Temp)
                    End If
                Loop Until Temp Is Nothing

                ' Closing here frees the file before a later SaveDciList opens the same path for
                ' writing.
                ReadInput.Close()

                ' Recupere le chemin du dossier et du fichier en cours 
                App.CurrentFilePath = FilePath
                tableau = FilePath.Split(IO.Path.DirectorySeparatorChar)

                ' The directory keeps its trailing separator: "C:\LorriZo\a.txt" gives "C:\LorriZo\"
                ' and the file name "a.txt". Only the last segment is cut off.
                App.CurrentDirectoryPath = FilePath.Substring(0, FilePath.Length - tableau(tableau.GetUpperBound(0)).Length)
                App.CurrentFileName = tableau(tableau.GetUpperBound(0))

                LabelTitreDci.Text = tableau(tableau.GetUpperBound(0))

                ShowItems(App.CurrentCritereItems)
                RaiseEvent ItemCountChange()

                ' These run only after the new items and file path are set.
                App.Criteras.Read()
                App.Specifications.Read()
                App.Criteras.Populate()
                App.Specifications.Populate()
            End If

        Catch ex As Exception
            ' Any failure, such as a missing file, is shown to the user instead of reaching the
            ' caller.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With AddText True the trimmed text box content is added first; with False only the current
    ''' list is written. Either way the file is then reloaded.
    ''' </summary>
    Private Sub SaveDciList(Optional ByVal AddText As Boolean = True)
        Dim item As DictionaryEntry
        Try
            If AddText Then
                If Not App.CurrentCritereItems.Contains(TextBoxDci.Text.Trim) Then
                    App.CurrentCritereItems.Add(TextBoxDci.Text.Trim, TextBoxDci.Text.Trim)
                Else
                    ' Throwing jumps to the Catch, skipping the write and reload, so the file
                    ' stays unchanged.
                    Throw New Exception("L'élément existe déjà dans la liste ...")
                End If
            End If

            ' The file is overwritten in sorted key order, so after any save its lines are sorted.
            Dim Wri As New System.IO.StreamWriter(App.CurrentFilePath)
            For Each item In App.CurrentCritereItems
                Wri.WriteLine(item.Value)
            Next
            Wri.Close()
            ShowDciContent(App.CurrentFilePath)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnAddDci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDci.Click
        AddItem()
    End Sub

    Private Sub btnRemoveDci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveDci.Click
        RemoveItem()
    End Sub

    Private Sub TextBoxDci_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxDci.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                AddItem()
        End Select
    End Sub

    Private Sub AddItem()
        ' Whitespace-only input is ignored; the box is cleared even when a duplicate error was
        ' shown.
        If ((TextBoxDci.Text.Trim <> "")) Then
            Me.SaveDciList()
            TextBoxDci.Text = ""
        End If
    End Sub

    Private Sub RemoveItem()
        If ListBoxDci.SelectedIndex <> -1 Then
            ' Key and value are the same text, so the displayed item works as the key.
            App.CurrentCritereItems.Remove(ListBoxDci.SelectedItems(0))
            ListBoxDci.Items.RemoveAt(ListBoxDci.SelectedIndex)
            ListBoxDci.SelectedIndex = -1
            ' The rewrite and reload rebuild the list box from the updated list.
            Me.SaveDciList(False)
        End If
    End Sub

    Public Sub ClearList()
        LabelTitreDci.Text = "DCI - (Pas de selection)"
        ' Only the display is reset; App's list and current path are left as they are.
        PanelAddRemoveDci.Visible = False
        ListBoxDci.Items.Clear()

    End Sub

    Public Sub ShowDiagram(ByVal Index As Integer)
        ' Indices 0 to 7 pick an embedded image; any other value leaves the current image in
        ' place.
        Select Case Index
            Case 0
                PictureBoxDiagram.Image = My.Resources._0
            Case 1
                PictureBoxDiagram.Image = My.Resources._1
            Case 2
                PictureBoxDiagram.Image = My.Resources._2
            Case 3
                PictureBoxDiagram.Image = My.Resources._3
            Case 4
                PictureBoxDiagram.Image = My.Resources._4
            Case 5
                PictureBoxDiagram.Image = My.Resources._5
            Case 6
                PictureBoxDiagram.Image = My.Resources._6
            Case 7
                PictureBoxDiagram.Image = My.Resources._7
        End Select
    End Sub


#End Region

    Private Sub frmLists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not IO.Directory.Exists(DataFolder) Then
                IO.Directory.CreateDirectory(DataFolder)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmLists_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' With no file loaded yet, the panel stays hidden even if update mode was turned on.
        If App.CurrentFileName = "" Then
            LabelTitreDci.Text = "DCI - (Auncune liste sélectionnée)"
            PanelAddRemoveDci.Visible = False
        End If
    End Sub

End Class
