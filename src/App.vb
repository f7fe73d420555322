''' <summary>
''' Keeps one shared instance of each step form and handles their navigation events, so each form
''' only raises a next or back event and this module picks the screen that frmMain shows. Two chains
''' are wired here. The first runs intro, context, enjeux, problematique and conclusion, then leads
''' into the DCI form. The second runs DCI, criteras, statistics, volumes, tarifications,
''' manipulations, repetitivites and resultats. Selecting a list in frmDci rebuilds the analysis
''' forms and the shared Criteras, Specifications and criteria list. Handlers that read those
''' objects therefore expect a list to have been selected first.
''' </summary>
Module App

#Region " DECLARATIONS DES ENTITES "
    'FORMULAIRES
    Public WithEvents frmIntro As New frmIntro
    ''' <summary>
    ''' The fields are declared WithEvents, so when a field is later assigned a new form, the
    ''' Handles clauses below move to the new instance and stop listening to the old one.
    ''' </summary>
    Public WithEvents frmContext As New frmContext
    Public WithEvents frmEnjeux As New frmEnjeux
    Public WithEvents frmProblematique As New frmProblematique
    Public WithEvents frmConclusion As New frmConclusion
    Public WithEvents frmLists As New frmLists
    Public WithEvents frmDci As New frmDci
    Public WithEvents frmCriteras As New frmCriteras
    Public WithEvents frmVolumes As New frmVolumes
    Public WithEvents frmStatistics As New frmStatistics
    Public WithEvents frmTarifications As New frmTarifications
    Public WithEvents frmManipulations As New frmManipulations
    Public WithEvents frmRepetitivites As New frmRepetitivites
    Public WithEvents frmResultats As New frmResultats

    'FICHIER COURRANT NON PENDIANT L'EXECUTION
    Private _CurrentDirectoryPath As String = ""                        'Répertoire de travail courrant
    ''' <summary>
    ''' Set only by the CurrentDirectoryPath setter, which stores the last non-empty segment of the
    ''' path.
    ''' </summary>
    Private _CurrentDirectoryName As String = ""                        'Répertoire de travail courrant

    Private _CurrentFilePath As String = ""                             'Chemin du fichier courrant
    Private _CurrentFileName As String = ""                             'Nom du fichier courrant

    'ITEMS DE TRAVAIL COURANT
    Private _CurrentCritereItems as SortedList                          'Items utilisés dans la liste pour le criteres de repartition
    ''' <summary>
    ''' Stays Nothing until a list is selected, because it is created only in frmDci_ListSelected.
    ''' </summary>
    Public  Criteras    As Criteras                                     'Elements de classification CER
    Public  Specifications As Specifications                            'Specifications projevctée 
    ''' <summary>
    ''' Created once and never replaced here, unlike Criteras and Specifications, so it is kept
    ''' across list selections.
    ''' </summary>
    Public  Matrice     As New Matrice                                  'Matrice des tarifications par manipulation
#End Region

#Region "PROPRIETES"
    ''' <summary>
    ''' Dossier des listes : C:\LorriZo sous Windows, ailleurs LorriZo dans le dossier de
    ''' l'utilisateur.
    ''' </summary>
    ReadOnly Property DataFolder() As String
        Get
            ' A backslash separator is used as the test for Windows.
            If IO.Path.DirectorySeparatorChar = "\"c Then Return "C:\LorriZo"
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "LorriZo")
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing until the first list selection creates the SortedList.
    ''' </summary>
    Public ReadOnly Property CurrentCritereItems() as SortedList
        Get
            Return _CurrentCritereItems
        End Get
    End Property

    ''' <summary>
    ''' Répertoire de travail
    ''' </summary>
    Property CurrentDirectoryPath() As String
        Get
            Return _CurrentDirectoryPath
        End Get

        Set(ByVal Value As String)
            _CurrentDirectoryPath = Value
            ' An empty path clears the stored path but leaves the previous directory name in
            ' place.
            If Value <> "" Then
                ' Splits only on the platform separator. For example, "C:/a/b" on Windows does not
                ' split, and the whole string becomes the name.
                Dim PathArray() As String = Value.Split(IO.Path.DirectorySeparatorChar)
                Dim Index As Integer
                ' Scans from the end so a trailing separator is skipped. For example,
                ' "C:\Data\Work\" splits into "C:", "Data", "Work", "" and gives "Work".
                For Index = PathArray.GetUpperBound(0) To 0 Step -1
                    If PathArray(Index) <> "" Then
                        _CurrentDirectoryName = PathArray(Index)
                        Exit For
                    End If
                Next
            End If
        End Set
    End Property
    ''' <summary>
    '''Chemin du fichier contenant la DCI
    ''' </summary>
    Property CurrentFilePath() As String
        Get
            Return _CurrentFilePath
        End Get

        Set(ByVal Value As String)
            _CurrentFilePath = Value
        End Set
    End Property
    ''' <summary>
    '''Nom du fichier contenant la DCI
    ''' </summary>
    Property CurrentFileName() As String
        Get
            Return _CurrentFileName
        End Get

        Set(ByVal Value As String)
            _CurrentFileName = Value
        End Set
    End Property
   
    
    ReadOnly Property CurrentDirectoryName() As String
        Get
            Return _CurrentDirectoryName
        End Get
    End Property


#End Region

    'SELECTION DECLENCHEE PAR LE FORMULAIRE FRMDCI
    Private Sub frmDci_ListRemoved() Handles frmDci.ListRemoved
        ' Only the frmLists display is cleared. The step forms and shared data keep their state
        ' until the next selection.
        FrmLists.ClearList()
    End Sub

    Private Sub frmDci_ListSelected(ByVal FilePath As String) Handles frmDci.ListSelected
        ' Every analysis form and every shared data object is replaced before the new list is
        ' shown, so nothing from the previous list survives. The intro chain, frmDci and frmLists
        ' are kept.
        frmCriteras = New frmCriteras          'Reinitialise les criteres
        frmVolumes = new frmVolumes            'Reinitialise les volumes
        frmStatistics = New frmStatistics      'Reinitialise les statistiques
        frmTarifications = New frmTarifications     'Reinitialise les tarifications
        frmManipulations = New frmManipulations     'Reinitialise les manipulations
        frmRepetitivites = New frmRepetitivites     'Reinitialise l'analyse de repetitivité
        frmResultats = New frmResultats          'Reinitialise l'analyse des resultats
        _CurrentCritereItems = New SortedList             'Reinitialise la liste des criteres d'origine
        Criteras = New Criteras             'Reinitialise les classifications
        Specifications = new Specifications     'Reinitilialise les spécifications
        FrmLists.ShowDciContent(FilePath)
        FrmLists.SetUpdateMode(True)
    End Sub

    Private Sub frmDci_ShowCaracteristiques() Handles frmDci.ShowCaracteristiques
        ' Goes straight to volumes and skips the criteria and statistics steps.
        frmMain.ShowFormVolumes()
    End Sub

    Private Sub frmDci_ShowNextStep() Handles frmDci.ShowNextStep
        'CHARGEMENT des specifications
        Criteras.Read
        ' Assumes a list has been selected, because Criteras.Read above runs on the instance
        ' created at that time.
        frmMain.ShowFormCriteras()
    End Sub

    Private Sub frmCriteras_ShowBackStep() Handles frmCriteras.ShowBackStep
        frmMain.ShowFormDci()
    End Sub

    Private Sub frmCriteras_ShowNextStep() Handles frmCriteras.ShowNextStep
        'CHARGEMENT des criteres de  specifications
        Criteras.Read
        ' Criteras.Read runs again when leaving the criteria step, in addition to the read done on
        ' entering it.
        frmMain.ShowFormStatistics()
    End Sub


    Private Sub frmContext_ShowBackStep() Handles frmContext.ShowBackStep
        frmMain.ShowFormIntro()
    End Sub

    Private Sub frmContext_ShowNextStep() Handles frmContext.ShowNextStep
        FrmMain.ShowFormEnjeux()
    End Sub

   
    Private Sub frmEnjeux_ShowBackStep() Handles frmEnjeux.ShowBackStep
        FrmMain.ShowFormContext()
    End Sub

    Private Sub frmEnjeux_ShowNextStep() Handles frmEnjeux.ShowNextStep
        FrmMain.ShowFormProblematique()
    End Sub

    ''' <summary>
    ''' The image index is passed to frmLists.ShowDiagram unchanged.
    ''' </summary>
    Private Sub frmCriteras_ChangeImage(ByVal index As Integer) Handles frmCriteras.ChangeImage
        frmLists.ShowDiagram(index)
    End Sub

  
    Private Sub frmStatistics_ShowBackStep() Handles frmStatistics.ShowBackStep
        FrmMain.ShowFormCriteras()
    End Sub

    Private Sub frmStatistics_ShowNextStep() Handles frmStatistics.ShowNextStep
        frmMain.ShowFormVolumes()
    End Sub

    Private Sub frmVolumes_ShowBackStep() Handles frmVolumes.ShowBackStep
        FrmMain.ShowFormStatistics()
    End Sub

    Private Sub frmVolumes_ShowNextStep() Handles frmVolumes.ShowNextStep
        FrmMain.ShowFormTarifications()
    End Sub

    Private Sub frmTarifications_ShowBackStep() Handles frmTarifications.ShowBackStep
        ' From tarifications onward, both directions pass the form field itself to ShowNextForm,
        ' so the instance shown is the current one, including one replaced by a list selection.
        FrmMain.ShowNextForm(frmVolumes)
    End Sub

    Private Sub frmTarifications_ShowNextStep() Handles frmTarifications.ShowNextStep
        FrmMain.ShowNextForm(FrmManipulations)
    End Sub

    Private Sub frmManipulations_ShowBackStep() Handles frmManipulations.ShowBackStep
        FrmMain.showNextForm(frmTarifications)
    End Sub

    Private Sub frmManipulations_ShowNextStep() Handles frmManipulations.ShowNextStep
        FrmMain.ShowNextForm(frmRepetitivites)
    End Sub

    Private Sub frmRepetitivites_ShowBackStep() Handles frmRepetitivites.ShowBackStep
        FrmMain.ShowNextForm(frmManipulations)
    End Sub

    Private Sub frmRepetitivites_ShowNextStep() Handles frmRepetitivites.ShowNextStep
        ' A new results form is built on every entry, so results never reuse a previous instance.
        frmResultats = New frmResultats      'Reinitialise l'analyse des resultats
        frmMain.ShowFormResultats()
    End Sub

    ''' <summary>
    ''' The intro form has no back handler; it is the start of the first chain.
    ''' </summary>
    Private Sub frmIntro_ShowNextStep() Handles frmIntro.ShowNextStep
        frmMain.ShowFormContext()
    End Sub

    Private Sub frmProblematique_ShowBackStep() Handles  frmProblematique.ShowBackStep 
        frmMain.ShowFormEnjeux()
    End Sub

    Private Sub frmProblematique_ShowNextStep() Handles frmProblematique.ShowNextStep
        frmMain.ShowFormConclusion()
    End Sub

    Private Sub frmDci_ShowResultats() Handles frmDci.ShowResultats
        ' Same fresh rebuild as in frmRepetitivites_ShowNextStep, but entered straight from the
        ' DCI form.
        frmResultats = new frmResultats
        frmMain.ShowFormResultats
    End Sub

    Private Sub frmLists_ItemCountChange() Handles frmLists.ItemCountChange
        ' Reads the instance created at list selection, so this event needs a prior selection to
        ' find a Specifications object.
        Specifications.Read
    End Sub

    Private Sub frmResultats_ShowBackForm() Handles frmResultats.ShowBackForm
        ' Back always leads to repetitivites, even when results were opened from frmDci.
        frmMain.ShowNextForm(frmRepetitivites)
    End Sub

    Private Sub frmConclusion_ShowBackStep() Handles frmConclusion.ShowBackStep
        frmMain.ShowFormProblematique
    End Sub

    Private Sub frmConclusion_ShowNextStep() Handles frmConclusion.ShowNextStep
        ' Joins the first chain to the second by handing over to the DCI form.
        frmMain.showformDci
    End Sub
End Module
