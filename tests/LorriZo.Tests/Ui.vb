<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("LorriZo.Tests.ByName", "LorriZo.Tests")>

''' <summary>
''' The test classes share the one running program, so they run one after the other in the order
''' of their names: Job01 … Job16, and Job17 last, since closing ends the program.
''' </summary>
Public Class ByName
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(ByVal Collections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return Collections.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function
End Class

''' <summary>
''' Starts LorriZo once, as its own start does (My.Application.Run), on a UI thread of its own, and
''' runs the tests' steps on that thread, answering the dialogs that the steps open.
''' </summary>
Friend Module Ui
    Private UiThread As Thread
    Private NeverOpened As Boolean
    Public Program As Global.LorriZo.My.MyApplication

    Public Function MainForm() As frmMain
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Program = Global.LorriZo.My.MyProject.Application
                                      Program.Run(New String() {})
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim Limit As Date = Now.AddSeconds(If(NeverOpened, 0, 60))
        Do
            Dim Main As frmMain = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
            If Main IsNot Nothing AndAlso Main.IsHandleCreated AndAlso Main.Visible Then Return Main
            NeverOpened = Now > Limit
            If NeverOpened Then Throw New TimeoutException("LorriZo n'a pas ouvert sa fenêtre principale.")
            Thread.Sleep(100)
        Loop
    End Function

    ''' <summary>
    ''' Runs Action on the program's UI thread; a message box it shows fails the test.
    ''' </summary>
    Public Sub Run(ByVal Action As Action)
        Dim Texts As List(Of String) = Answering(Action)
        If Texts.Count > 0 Then Throw New Exception("Message inattendu : " & String.Join(" / ", Texts))
    End Sub

    ''' <summary>
    ''' Runs Action on the program's UI thread and throws here what it threw there.
    ''' </summary>
    Private Sub RunThere(ByVal Action As Action)
        Dim Failure As Exception = Nothing
        MainForm().Invoke(New MethodInvoker(Sub()
                                                Try
                                                    Action()
                                                Catch ex As Exception
                                                    Failure = ex
                                                End Try
                                            End Sub))
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs Action on the UI thread and answers in turn each dialog it opens: a DialogResult answers
    ''' a message box, an Action(Of Form) handles any other dialog. Returns the message boxes' texts.
    ''' </summary>
    Public Function Answering(ByVal Action As Action, ByVal ParamArray Answers() As Object) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Queue As New Queue(Of Object)(Answers)
        RunThere(Sub()
                Dim Busy As Form = Nothing
                Dim Answered As New HashSet(Of Form)
                Dim Watch As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler Watch.Tick,
                    Sub()
                        Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
                        If Dialog Is Nothing OrElse Dialog Is Busy Then Return
                        Dim Answer As Object = If(Queue.Count > 0, Queue.Dequeue(), DialogResult.Cancel)
                        Dim Text As FieldInfo = Dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If Text IsNot Nothing Then
                            Texts.Add(CStr(Text.GetValue(Dialog)))
                            Answered.Add(Dialog)
                            Busy = Nothing
                            Dialog.DialogResult = If(TypeOf Answer Is DialogResult, CType(Answer, DialogResult), DialogResult.Cancel)
                        ElseIf TypeOf Answer Is Action(Of Form) Then
                            Busy = Dialog
                            Dialog.BeginInvoke(New MethodInvoker(Sub() CType(Answer, Action(Of Form))(Dialog)))
                        Else
                            Answered.Add(Dialog)
                            Dialog.Close()
                        End If
                    End Sub
                Watch.Start()
                Try
                    Action()
                Finally
                    Watch.Dispose()
                End Try
            End Sub)
        Return Texts
    End Function

    ''' <summary>
    ''' Raises a control's protected event method, as a click or key press of the user does.
    ''' </summary>
    Public Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

    Public Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Answer for the name dialog (CreerRepert): types the folder name and presses OK.
    ''' </summary>
    Public Function FolderName(ByVal Name As String) As Action(Of Form)
        Return Sub(f)
                   CType(f, CreerRepert).TextBox1.Text = Name
                   CType(f, CreerRepert).OK_Button.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Answer for the open-list dialog: types the file's path and presses Open.
    ''' </summary>
    Public Function OpenFile(ByVal FilePath As String) As Action(Of Form)
        Return Sub(f)
                   Dim Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   Dim Dialog As Object = f.GetType().GetField("owner", Flags).GetValue(f)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Dialog), ComboBox).Text = FilePath
                   CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(Dialog), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Answer for a print preview: renders its document's pages again through the screen's own
    ''' PrintPage handler, keeps them in Pages and closes the preview.
    ''' </summary>
    Public Function Preview(ByVal Pages As List(Of Image)) As Action(Of Form)
        Return Sub(f)
                   Dim Document As Printing.PrintDocument = CType(f, PrintPreviewDialog).Document
                   Dim Controller As New Printing.PreviewPrintController
                   Document.PrintController = Controller
                   Document.Print()
                   Pages.AddRange(Controller.GetPreviewPageInfo().Select(Function(p) p.Image))
                   f.Close()
               End Sub
    End Function

    ''' <summary>
    ''' The colour family of dark text, as the grids print it.
    ''' </summary>
    Public Function Dark(ByVal c As Color) As Boolean
        Return c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100
    End Function

    ''' <summary>
    ''' True when the page holds a pixel of the given colour family (red or dark text).
    ''' </summary>
    Public Function Drawn(ByVal Page As Image, ByVal Test As Func(Of Color, Boolean)) As Boolean
        Dim Picture As New Bitmap(Page)
        For x As Integer = 0 To Picture.Width - 1 Step 2
            For y As Integer = 0 To Picture.Height - 1 Step 2
                If Test(Picture.GetPixel(x, y)) Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' The form shown in the centre panel.
    ''' </summary>
    Public Function Center() As Control
        Return MainForm().PanelCenter.Controls.Cast(Of Control)().Single()
    End Function

    ''' <summary>
    ''' Answers the seven comparisons of the criteria screen (0 to 4 for each combo, in screen
    ''' order) and goes on to the weights.
    ''' </summary>
    Public Sub Judge(ByVal ParamArray Answers() As Integer)
        Run(Sub()
                Click(App.frmDci.LabelJugement)
                Dim Combos() As ComboBox = {App.frmCriteras.cboClientNature, App.frmCriteras.cboClientFinancier, App.frmCriteras.cboNatureFinancier, App.frmCriteras.cboVolumeRepetitivite, App.frmCriteras.cboVolumeHorizon, App.frmCriteras.cboRepetitiviteHorizon, App.frmCriteras.cboDifficulteStabilite}
                For i As Integer = 0 To 6
                    Combos(i).SelectedIndex = Answers(i)
                Next
                Click(App.frmCriteras.PictureBoxEtapeSuiv)
            End Sub)
    End Sub

    ''' <summary>
    ''' Types the annual volumes and the filter on the volumes screen (opened from the DCI screen
    ''' when it is not the one shown) and presses next; returns the messages shown.
    ''' </summary>
    Public Function EnterVolumes(ByVal Filter As String, ByVal ParamArray Volumes() As Object) As List(Of String)
        Run(Sub()
                If Center() IsNot App.frmVolumes Then
                    MainForm().ShowFormDci()
                    Click(App.frmDci.LabelCaracteristique)
                End If
                For i As Integer = 0 To Volumes.Length - 1
                    Type(App.frmVolumes.dgvDci, i, 1, CStr(Volumes(i)))
                Next
                App.frmVolumes.TextBoxPourcent.Text = Filter
            End Sub)
        Return Answering(Sub() Click(App.frmVolumes.PictureBoxEtapeSuiv), DialogResult.OK)
    End Function

    ''' <summary>
    ''' Types Text in a grid cell and leaves it, as a user does (UI thread).
    ''' </summary>
    Public Sub Type(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As Integer, ByVal Text As String)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = Text
        Grid.EndEdit()
    End Sub

    ''' <summary>
    ''' On the prices screen (UI thread): row 0 costs 45 € for 60 mg at 100 mg/m², row 1 10 € for
    ''' 100 mg at 2 mg/kg; every other row as row 0. Row NoStability is left without its stability.
    ''' </summary>
    Public Sub EnterPrices(Optional ByVal NoStability As Integer = -1)
        Dim Grid As DataGridView = App.frmTarifications.dgvDci
        For r As Integer = 0 To Grid.Rows.Count - 1
            Type(Grid, r, 2, If(r = 1, "10", "45"))
            Type(Grid, r, 3, If(r = 1, "100", "60"))
            Type(Grid, r, If(r = 1, 6, 5), If(r = 1, "2", "100"))
            If r <> NoStability Then Type(Grid, r, 8, CStr(24 * (r + 1)))
            Type(Grid, r, 9, CStr(r + 1))
        Next
    End Sub

    ''' <summary>
    ''' The rows of one of the current list's XML files (Criteres.xml, Specifications.xml), as saved.
    ''' </summary>
    Public Function SavedRows(ByVal FileName As String) As IEnumerable(Of DataRow)
        Dim Saved As New DataSet
        Saved.ReadXml(Path.Combine(Path.GetDirectoryName(App.CurrentFilePath), FileName))
        Return Saved.Tables(0).Rows.Cast(Of DataRow)()
    End Function

    ''' <summary>
    ''' Moves the grid's current cell, as a click on a mark column does (UI thread).
    ''' </summary>
    Public Sub Mark(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As Integer)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
    End Sub

    ''' <summary>
    ''' Fills in every screen for Cisplatine, Gemcitabine and Paclitaxel and ends on the results.
    ''' </summary>
    Public Sub FillAll(ByVal Name As String)
        NewList(Name, "Cisplatine", "Paclitaxel", "Gemcitabine")
        Judge(0, 1, 2, 3, 4, 1, 3)
        EnterVolumes("2", 300, 200, 100)
        Run(Sub()
                EnterPrices()
                Click(App.frmTarifications.PictureBoxEtapeSuiv)
                For r As Integer = 0 To 2
                    Mark(App.frmManipulations.dgvDci, r, 10 + 2 * r)
                Next
                Click(App.frmManipulations.PictureBoxEtapeSuiv)
                For r As Integer = 0 To 2
                    Mark(App.frmRepetitivites.dgvDci, r, If(r = 0, 15, 16))
                Next
                Click(App.frmRepetitivites.PictureBoxEtapeSuiv)
            End Sub)
    End Sub

    ''' <summary>
    ''' A DCI's share in % of one criteria group (0 client, 1 nature, 2 price) or of all (-1), as
    ''' AHP weighs the criteria scores of Specifications.TableResultats with the weights of
    ''' Criteras.Array (UI thread).
    ''' </summary>
    Public Function Share(ByVal Row As Integer, ByVal Group As Integer) As Double
        Dim W() As Double = App.Criteras.Array
        Dim S As DataRow = App.Specifications.TableResultats.Rows(Row)
        Dim Groups() As Double = {W(0) * (W(3) * S(1) + W(4) * S(2) + W(5) * S(3)), W(1) * (W(6) * S(4) + W(7) * S(5)), W(2) * W(8) * S(6)}
        Return 100 * If(Group < 0, Groups.Sum(), Groups(Group))
    End Function

    ''' <summary>
    ''' Creates a list from the DCI screen's "new list" and adds the DCI through frmLists.
    ''' </summary>
    Public Sub NewList(ByVal Name As String, ByVal ParamArray Dci() As String)
        Run(Sub() MainForm().ShowFormDci())
        Answering(Sub() Click(App.frmDci.LabelNewList), FolderName(Name))
        For Each Item As String In Dci
            Run(Sub()
                    App.frmLists.TextBoxDci.Text = Item
                    Click(App.frmLists.btnAddDci)
                End Sub)
        Next
    End Sub
End Module
