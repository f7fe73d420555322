''' <summary>
''' Drives the DCI list screens end to end: creating, opening, editing, duplicating and deleting
''' lists, and the guards on the frmDci menu. Each list lives in its own folder under
''' App.DataFolder, and the tests check both the files on disk and the screens' state after each
''' click. Every list file these tests read back holds one name per line, sorted and without
''' repeats. The texts Answering returns are the messages the tests expect the app to show, and the
''' answers passed to it settle those messages.
''' </summary>
Public Class Job03Create
    <Fact>
    Public Sub CreatesAnEmptyListInANewFolderAndRefusesAnExistingName()
        NewList("Création")
        ' NewList names the folder, and the file inside carries today's date in dd-MM-yyyy form
        ' and is created with no bytes.
        Dim File As String = Path.Combine(App.DataFolder, "Création", "Liste des DCI - " & Format(Now, "dd-MM-yyyy") & ".ini")
        Assert.Equal(0, New FileInfo(File).Length)
        Run(Sub()
                Assert.Equal(File, App.CurrentFilePath)
                Assert.Equal("Création", App.CurrentDirectoryName)
                Assert.Equal(Path.GetFileName(File), App.frmLists.LabelTitreDci.Text)
                Assert.Same(App.frmDci, Center())
            End Sub)

        ' Dialog keeps the cancelled name dialog so the test can check afterwards that it was
        ' disposed, not merely hidden.
        Dim Dialog As Form = Nothing
        Dim Cancel As Action(Of Form) = Sub(f)
                                            Dialog = f
                                            CType(f, CreerRepert).Cancel_Button.PerformClick()
                                        End Sub
        ' Asking for a folder that already exists must give exactly one message and leave the
        ' current list in place; the last answer cancels the CreerRepert dialog.
        Dim Texts = Answering(Sub() Click(App.frmDci.LabelNewList), FolderName("Création"), DialogResult.OK, Cancel)
        Assert.Contains("Le dossier Création existe déjà", Texts.Single())
        Run(Sub()
                Assert.Equal(File, App.CurrentFilePath)
                Assert.True(Dialog.IsDisposed)
            End Sub)
    End Sub
End Class

Public Class Job04Open
    <Fact>
    Public Sub OpensAListWithItsSavedAnswers()
        NewList("Ouverture", "Paclitaxel", "Cisplatine")
        Dim File As String = App.CurrentFilePath
        ' The code 4 appears only as the fifth answer, so cboVolumeHorizon showing index 4 after
        ' reopening proves the saved answers were read back.
        Judge(0, 1, 2, 3, 4, 1, 3)
        ' Opening a second list first makes the reopening below a real switch back rather than a
        ' repeat of the current list.
        NewList("Autre liste", "Docetaxel")

        Run(Sub() MainForm().ShowFormDci())
        Answering(Sub() Click(App.frmDci.LabelOpenList), OpenFile(File))
        Run(Sub()
                Assert.Equal(File, App.CurrentFilePath)
                ' The list box shows the names sorted although NewList received Paclitaxel first.
                Assert.Equal({"Cisplatine", "Paclitaxel"}, App.frmLists.ListBoxDci.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                Click(App.frmDci.LabelJugement)
                Assert.Equal(4, App.frmCriteras.cboVolumeHorizon.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadsEachSavedValueIntoItsOwnColumnWhenOnlyTheVolumesWereSaved()
        NewList("Volumes seuls", "Cisplatine", "Gemcitabine", "Paclitaxel")
        Dim File As String = App.CurrentFilePath
        Assert.Empty(EnterVolumes("2", 500, 300, 5))
        Run(Sub() MainForm().ShowFormDci())
        Answering(Sub() Click(App.frmDci.LabelOpenList), OpenFile(File))
        Run(Sub()
                Dim Rows = App.Specifications.DataSource.Rows.Cast(Of DataRow)()
                ' The three volumes come back in the order they were entered, each in C1; the 5
                ' comes back with Valide 0 and the others with 1.
                Assert.Equal({"500|1", "300|1", "5|0"}, Rows.Select(Function(r) r("C1") & "|" & r("Valide")))
                ' Nothing was saved for C9, so it must stay DBNull rather than pick up a shifted
                ' value.
                Assert.All(Rows, Sub(r) Assert.True(IsDBNull(r("C9"))))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpensAFileWithARepeatedLineAndLeavesTheListOpenBeforeIntact()
        NewList("Liste gardée", "Cisplatine")
        Dim Kept As String = App.CurrentFilePath
        Dim File As String = Path.Combine(App.DataFolder, "Doublon", "Liste des DCI.ini")
        Directory.CreateDirectory(Path.GetDirectoryName(File))
        ' Written directly so the file holds Paclitaxel twice and is unsorted.
        IO.File.WriteAllLines(File, {"Paclitaxel", "Docetaxel", "Paclitaxel"})
        ' Opening it must show no message; the repeat is dropped without a prompt.
        Assert.Empty(Answering(Sub() Click(App.frmDci.LabelOpenList), OpenFile(File)))
        Run(Sub()
                Assert.Equal(File, App.CurrentFilePath)
                Assert.Equal({"Docetaxel", "Paclitaxel"}, App.frmLists.ListBoxDci.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                App.frmLists.TextBoxDci.Text = "Vinorelbine"
                Click(App.frmLists.btnAddDci)
            End Sub)
        ' Adding a DCI rewrites the opened file as the deduplicated, sorted list, while the list
        ' open before stays as it was on disk.
        Assert.Equal({"Docetaxel", "Paclitaxel", "Vinorelbine"}, IO.File.ReadAllLines(File))
        Assert.Equal({"Cisplatine"}, IO.File.ReadAllLines(Kept))
    End Sub
End Class

Public Class Job05AddRemove
    <Fact>
    Public Sub AddsByButtonOrEnterRemovesAndRefusesADuplicate()
        NewList("Ajout")
        Dim File As String = App.CurrentFilePath
        Run(Sub()
                App.frmLists.TextBoxDci.Text = "Vinorelbine"
                Click(App.frmLists.btnAddDci)
                App.frmLists.TextBoxDci.Text = "Carboplatine "
                ' The Enter path gets a trailing space, and the file must hold the trimmed name.
                Raise(App.frmLists.TextBoxDci, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            End Sub)
        Assert.Equal({"Carboplatine", "Vinorelbine"}, IO.File.ReadAllLines(File))

        Dim Texts = Answering(Sub()
                                  App.frmLists.TextBoxDci.Text = "Carboplatine"
                                  Click(App.frmLists.btnAddDci)
                              End Sub, DialogResult.OK)
        Assert.Equal("L'élément existe déjà dans la liste ...", Texts.Single())

        Run(Sub()
                ' Index 1 is Vinorelbine, because the list box is sorted.
                App.frmLists.ListBoxDci.SelectedIndex = 1
                Click(App.frmLists.btnRemoveDci)
                Assert.Equal({"Carboplatine"}, App.frmLists.ListBoxDci.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
            End Sub)
        Assert.Equal({"Carboplatine"}, IO.File.ReadAllLines(File))
    End Sub
End Class

Public Class Job06Duplicate
    <Fact>
    Public Sub CopiesTheListAndItsCompanionFiles()
        NewList("Source", "Cisplatine", "Gemcitabine", "Paclitaxel")
        Dim Source As String = Path.GetDirectoryName(App.CurrentFilePath)
        ' Judging and entering volumes first gives the source folder saved answers to copy.
        Judge(2, 2, 2, 2, 2, 2, 2)
        Assert.Empty(EnterVolumes("2", 100, 200, 300))
        Run(Sub() MainForm().ShowFormDci())
        Dim Dialog As Form = Nothing
        Answering(Sub() Click(App.frmDci.LabelDuplicateList), New Action(Of Form)(Sub(f)
                                                                                  Dialog = f
                                                                                  FolderName("Copie")(f)
                                                                              End Sub))
        Run(Sub() Assert.True(Dialog.IsDisposed))

        Dim Copy As String = Path.Combine(App.DataFolder, "Copie")
        ' The current list follows the copy and keeps its file name.
        Run(Sub() Assert.Equal(Path.Combine(Copy, Path.GetFileName(App.CurrentFilePath)), App.CurrentFilePath))
        ' Each file must match its source text for text.
        For Each Name As String In {Path.GetFileName(App.CurrentFilePath), "Specifications.xml", "Criteres.xml", "Pourcent.txt"}
            Assert.Equal(File.ReadAllText(Path.Combine(Source, Name)), File.ReadAllText(Path.Combine(Copy, Name)))
        Next
    End Sub
End Class

Public Class Job07Delete
    <Fact>
    Public Sub DeletesTheFolderAfterConfirmation()
        NewList("Suppression", "Cisplatine")
        Dim Folder As String = Path.GetDirectoryName(App.CurrentFilePath)
        ' One confirmation is expected, and OK accepts it.
        Dim Texts = Answering(Sub() Click(App.frmDci.LabelRemoveList), DialogResult.OK)
        Assert.StartsWith("Etes-vous sûr de vouloir effacer la liste", Texts.Single())
        Assert.False(Directory.Exists(Folder))
        Run(Sub()
                ' With no list selected, the path is empty and the title falls back to its
                ' placeholder.
                Assert.Equal("", App.CurrentFilePath)
                Assert.Equal(0, App.frmLists.ListBoxDci.Items.Count)
                Assert.Equal("DCI - (Pas de selection)", App.frmLists.LabelTitreDci.Text)
            End Sub)
    End Sub
End Class

Public Class Job08DciMenu
    <Fact>
    Public Sub OpensCriteriaAndVolumesForAFilledList()
        NewList("Menu", "Cisplatine", "Paclitaxel")
        Run(Sub()
                ' Jugement and PictureBoxEtapeSuiv both lead to frmCriteras and Caracteristique to
                ' frmVolumes; ShowFormDci puts frmDci back between clicks.
                Click(App.frmDci.LabelJugement)
                Assert.Same(App.frmCriteras, Center())
                MainForm().ShowFormDci()
                Click(App.frmDci.PictureBoxEtapeSuiv)
                Assert.Same(App.frmCriteras, Center())
                MainForm().ShowFormDci()
                Click(App.frmDci.LabelCaracteristique)
                Assert.Same(App.frmVolumes, Center())
            End Sub)
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyListAndNoListAtAll()
        NewList("Vide")
        ' Both entries give the same refusal for a list with no DCI, and one OK answers each.
        Dim Texts = Answering(Sub()
                                  Click(App.frmDci.LabelJugement)
                                  Click(App.frmDci.LabelResultat)
                              End Sub, DialogResult.OK, DialogResult.OK)
        Assert.Equal({"La liste des DCI ne contient aucun élément ...", "La liste des DCI ne contient aucun élément ..."}, Texts)
        ' Deleting the list leaves none selected, so the entries below meet the no-list case.
        Answering(Sub() Click(App.frmDci.LabelRemoveList), DialogResult.OK)

        Texts = Answering(Sub()
                              Click(App.frmDci.LabelCaracteristique)
                              Click(App.frmDci.LabelDuplicateList)
                          End Sub, DialogResult.OK, DialogResult.OK)
        ' With no list at all, Caracteristique and Duplicate each give their own wording.
        Assert.Equal({"Vous devez choisir ou créer une liste de DCI", "Vous devez sélectionner une liste ..."}, Texts)
        ' No refused entry may change the centre panel.
        Run(Sub() Assert.Same(App.frmDci, Center()))
    End Sub
End Class
