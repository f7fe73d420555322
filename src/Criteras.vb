''' <summary>
''' Stores pairwise comparison judgments for nine criteria in an XML file and turns them into
''' weights for a two-column display table. The constructor builds an empty dtCriteres table and the
''' nine-row TableCriteres, then calls Read, which loads Criteres.xml and, when the file exists,
''' calls Populate. Populate maps each stored Index code to a reciprocal pair in one of three
''' comparison matrices and copies them into App.Matrice. It then runs that object's calculation
''' methods and pulls the resulting weights back through the ImportRel setters into Array.
''' PopulateTableCriteres writes Array into TableCriteres, so slots and criterion rows line up
''' one-to-one.
''' </summary>
Public Class Criteras

    ''' <summary>
    ''' niveauI and niveauII_1 are 3x3 and niveauII_2 is 2x2; Populate sets cell (i, j) and cell (j,
    ''' i) together as a value and its reciprocal.
    ''' </summary>
    Public niveauI(2, 2) As Double
    Public niveauII_1(2, 2) As Double
    Public niveauII_2(1, 1) As Double
    Public importaI As Double
    Public importaII_1, importaII_2, importaII_3 As Double

    ''' <summary>
    ''' Nine weights: slots 0-2 come from the first-level results, 3-5 from arCritImpII_1, 6-7 from
    ''' arCritImpII_2 and 8 from arCritImpII_3, matching the nine TableCriteres rows in order.
    ''' </summary>
    Public Array(8) As Double
    ''' <summary>
    ''' Display table with one row per criterion name; its second column holds either the loaded
    ''' Value2 text or the computed weight.
    ''' </summary>
    Public TableCriteres As New DataTable
    ''' <summary>
    ''' Used only to read and write _DataSource as XML; its name becomes the XML root element.
    ''' </summary>
    Dim ds As New DataSet("dsCriteres")
    Dim _DataSource As DataTable

    ''' <summary>
    ''' Reset to 0 at the start of each Populate and set to 1 when no comparison rows are loaded.
    ''' </summary>
    Public ErrorCount As Integer

    ''' <summary>
    ''' Diagonal cells are 1 because a criterion compared with itself counts as equal, and
    ''' off-diagonal cells stay 0 until Populate sets them. Both tables must be built before Read,
    ''' because Read writes into TableCriteres rows by index.
    ''' </summary>
    Sub New()
        niveauI(0, 0) = 1
        niveauI(1, 1) = 1
        niveauI(2, 2) = 1
        niveauII_1(0, 0) = 1
        niveauII_1(1, 1) = 1
        niveauII_1(2, 2) = 1
        niveauII_2(0, 0) = 1
        niveauII_2(1, 1) = 1
        _DataSource = New DataTable("dtCriteres")
        BuildDataColumns()
        BuildTableCriteres()
        Read()
    End Sub

    Public ReadOnly Property DataSource() As DataTable
        Get
            Return _DataSource
        End Get
    End Property

    Public Sub Read()
        Dim intcount As Integer
        ' Clearing first makes a reload replace the previous judgments instead of adding to them.
        _DataSource.Rows.Clear()
        ' A DataTable can belong to only one DataSet, and adding it a second time throws, so the
        ' collection is emptied before the table is added back.
        ds.Tables.Clear()
        ds.Tables.Add(_DataSource)
        Try
            If IO.File.Exists(App.CurrentDirectoryPath & "Criteres.xml") Then
                ds.ReadXml(App.CurrentDirectoryPath & "Criteres.xml")
                ' Fetching the table again by name keeps _DataSource pointing at what the DataSet
                ' holds after ReadXml.
                _DataSource = ds.Tables("dtCriteres")
                'la bonne valeur dans le datagrid
                    For intcount = 0 To _DataSource.Rows.Count - 1
                        ' Row n of the file feeds row n of TableCriteres; Populate later
                        ' overwrites this through PopulateTableCriteres.
                        TableCriteres.Rows(intcount).Item(1) = _DataSource.Rows(intcount).Item("Value2")
                    Next

                    ' Populate runs only when the file exists; without a file the matrices keep
                    ' their 1 diagonals and 0 off-diagonal cells.
                    Populate()

                End If
        Catch ex As Exception
            ' Load errors are shown to the user and swallowed, so the constructor still completes.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current comparison rows to Criteres.xml in the application directory, in the
    ''' layout that Read expects.
    ''' </summary>
    Public Sub Write()
        Try
            ds.Tables.Clear()
            ds.Tables.Add(_DataSource)
                ds.WriteXml(App.CurrentDirectoryPath & "Criteres.xml")
        Catch ex As Exception
            ' Unlike Read, this method passes save failures on to the caller.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Column order matters because Populate reads the Index code by position 1, while Read copies
    ''' Value2 by name.
    ''' </summary>
    Private Sub BuildDataColumns()
        With _DataSource
            .Columns.Add(New DataColumn("Name"))
            .Columns.Add(New DataColumn("Index"))
            .Columns.Add(New DataColumn("Value1"))
            .Columns.Add(New DataColumn("Value2"))
        End With
    End Sub

    ''' <summary>
    ''' Builds the nine display rows in a fixed order that must match the Array slot layout filled
    ''' by the ImportRel setters.
    ''' </summary>
    Private Sub BuildTableCriteres()
        Dim intcount As Integer
        Dim updrowbis As DataRow
        Dim col As New Collection
        TableCriteres.Columns.Add(New DataColumn("Critère"))
        TableCriteres.Columns.Add("Importances moyennes des critères")
        col.Add("Client")
        col.Add("NatureMédicament")
        col.Add("Financier")
        col.Add("VolFab")
        col.Add("RépétitivitéDose")
        col.Add("HorizonPrescription")
        col.Add("DiffManipulation")
        col.Add("Stabilité")
        col.Add("Prix")
        For intcount = 1 To col.Count
            updrowbis = TableCriteres.NewRow
            updrowbis("Critère") = col(intcount)
            TableCriteres.Rows.Add(updrowbis)
        Next
    End Sub

    ''' <summary>
    ''' Reads the Index code of each of the first seven rows and turns it into one reciprocal pair;
    ''' any rows after the seventh are ignored.
    ''' </summary>
    Public Sub Populate()
        Dim i As Integer

        ErrorCount = 0
        'niveau 1
        If _DataSource.Rows.Count <> 0 Then
            For i = 0 To _DataSource.Rows.Count - 1
            ' Rows 0-2 fill cells (0,1), (0,2) and (1,2) of niveauI, rows 3-5 fill the same cells
            ' of niveauII_1, and row 6 fills cell (0,1) of niveauII_2; each mirrored cell gets the
            ' reciprocal.
            Select Case i
                Case 0
                    ' Codes 0 to 4 give the upper cell 9, 5, 1, 1/5 or 1/9. For example, code 1 on
                    ' row 0 sets niveauI(0,1) = 5 and niveauI(1,0) = 0.2, and any other code
                    ' leaves both cells unchanged.
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauI(0, 1) = 9
                            niveauI(1, 0) = 1 / 9
                        Case 1
                            niveauI(0, 1) = 5
                            niveauI(1, 0) = 0.2
                        Case 2
                            niveauI(0, 1) = 1
                            niveauI(1, 0) = 1
                        Case 3
                            niveauI(0, 1) = 0.2
                            niveauI(1, 0) = 5
                        Case 4
                            niveauI(0, 1) = 1 / 9
                            niveauI(1, 0) = 9
                    End Select
                Case 1
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauI(0, 2) = 9
                            niveauI(2, 0) = 1 / 9
                        Case 1
                            niveauI(0, 2) = 5
                            niveauI(2, 0) = 0.2
                        Case 2
                            niveauI(0, 2) = 1
                            niveauI(2, 0) = 1
                        Case 3
                            niveauI(0, 2) = 0.2
                            niveauI(2, 0) = 5
                        Case 4
                            niveauI(0, 2) = 1 / 9
                            niveauI(2, 0) = 9
                    End Select
                Case 2
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauI(1, 2) = 9
                            niveauI(2, 1) = 1 / 9
                        Case 1
                            niveauI(1, 2) = 5
                            niveauI(2, 1) = 0.2
                        Case 2
                            niveauI(1, 2) = 1
                            niveauI(2, 1) = 1
                        Case 3
                            niveauI(1, 2) = 0.2
                            niveauI(2, 1) = 5
                        Case 4
                            niveauI(1, 2) = 1 / 9
                            niveauI(2, 1) = 9
                    End Select
                Case 3
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauII_1(0, 1) = 9
                            niveauII_1(1, 0) = 1 / 9
                        Case 1
                            niveauII_1(0, 1) = 5
                            niveauII_1(1, 0) = 0.2
                        Case 2
                            niveauII_1(0, 1) = 1
                            niveauII_1(1, 0) = 1
                        Case 3
                            niveauII_1(0, 1) = 0.2
                            niveauII_1(1, 0) = 5
                        Case 4
                            niveauII_1(0, 1) = 1 / 9
                            niveauII_1(1, 0) = 9
                    End Select
                Case 4
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauII_1(0, 2) = 9
                            niveauII_1(2, 0) = 1 / 9
                        Case 1
                            niveauII_1(0, 2) = 5
                            niveauII_1(2, 0) = 0.2
                        Case 2
                            niveauII_1(0, 2) = 1
                            niveauII_1(2, 0) = 1
                        Case 3
                            niveauII_1(0, 2) = 0.2
                            niveauII_1(2, 0) = 5
                        Case 4
                            niveauII_1(0, 2) = 1 / 9
                            niveauII_1(2, 0) = 9
                    End Select
                Case 5
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauII_1(1, 2) = 9
                            niveauII_1(2, 1) = 1 / 9
                        Case 1
                            niveauII_1(1, 2) = 5
                            niveauII_1(2, 1) = 0.2
                        Case 2
                            niveauII_1(1, 2) = 1
                            niveauII_1(2, 1) = 1
                        Case 3
                            niveauII_1(1, 2) = 0.2
                            niveauII_1(2, 1) = 5
                        Case 4
                            niveauII_1(1, 2) = 1 / 9
                            niveauII_1(2, 1) = 9
                    End Select
                Case 6
                    Select Case _DataSource.Rows(i).Item(1)
                        Case 0
                            niveauII_2(0, 1) = 9
                            niveauII_2(1, 0) = 1 / 9
                        Case 1
                            niveauII_2(0, 1) = 5
                            niveauII_2(1, 0) = 0.2
                        Case 2
                            niveauII_2(0, 1) = 1
                            niveauII_2(1, 0) = 1
                        Case 3
                            niveauII_2(0, 1) = 0.2
                            niveauII_2(1, 0) = 5
                        Case 4
                            niveauII_2(0, 1) = 1 / 9
                            niveauII_2(1, 0) = 9
                    End Select
                End Select
            Next

            'matrice niveau 1, 2_1 et 2_2
            App.Matrice(0, 0) = niveauI(0, 0)
            ' All cells are copied before CalcNivI so the calculation sees the complete matrix;
            ' the two second-level matrices follow the same copy-then-calculate order.
            App.Matrice(0, 1) = niveauI(0, 1)
            App.Matrice(0, 2) = niveauI(0, 2)
            App.Matrice(1, 0) = niveauI(1, 0)
            App.Matrice(1, 1) = niveauI(1, 1)
            App.Matrice(1, 2) = niveauI(1, 2)
            App.Matrice(2, 0) = niveauI(2, 0)
            App.Matrice(2, 1) = niveauI(2, 1)
            App.Matrice(2, 2) = niveauI(2, 2)
            App.Matrice.CalcNivI()

            App.Matrice.armatriceII_1(0, 0) = niveauII_1(0, 0)
            App.Matrice.armatriceII_1(0, 1) = niveauII_1(0, 1)
            App.Matrice.armatriceII_1(0, 2) = niveauII_1(0, 2)
            App.Matrice.armatriceII_1(1, 0) = niveauII_1(1, 0)
            App.Matrice.armatriceII_1(1, 1) = niveauII_1(1, 1)
            App.Matrice.armatriceII_1(1, 2) = niveauII_1(1, 2)
            App.Matrice.armatriceII_1(2, 0) = niveauII_1(2, 0)
            App.Matrice.armatriceII_1(2, 1) = niveauII_1(2, 1)
            App.Matrice.armatriceII_1(2, 2) = niveauII_1(2, 2)
            App.Matrice.CalcNivII_1()

            App.Matrice.armatriceII_2(0, 0) = niveauII_2(0, 0)
            App.Matrice.armatriceII_2(0, 1) = niveauII_2(0, 1)
            App.Matrice.armatriceII_2(1, 0) = niveauII_2(1, 0)
            App.Matrice.armatriceII_2(1, 1) = niveauII_2(1, 1)
            App.Matrice.CalcNivII_2()

            ' Results go through the indexed property setters, which place each one at its offset
            ' slot in Array.
            Me.ImportRelI(0) = App.Matrice.arCritImpI(0)
            Me.ImportRelI(1) = App.Matrice.arCritImpI(1)
            Me.ImportRelI(2) = App.Matrice.arCritImpI(2)
            Me.ImportRelII_1(0) = App.Matrice.arCritImpII_1(0)
            Me.ImportRelII_1(1) = App.Matrice.arCritImpII_1(1)
            Me.ImportRelII_1(2) = App.Matrice.arCritImpII_1(2)
            Me.ImportRelII_2(0) = App.Matrice.arCritImpII_2(0)
            Me.ImportRelII_2(1) = App.Matrice.arCritImpII_2(1)
            Me.ImportRelII_3(0) = App.Matrice.arCritImpII_3(0)
        Else
            ' With an empty table nothing is recalculated, and Array keeps whatever it held
            ' before.
            ErrorCount = 1
        End If
        ' Runs on both branches, so TableCriteres ends up showing Array and the Value2 text copied
        ' in Read is replaced.
        PopulateTableCriteres()
    End Sub

    ''' <summary>
    ''' Default property, so an instance can be indexed directly; the setter stores into Array at
    ''' the given index, which covers slots 0-2.
    ''' </summary>
    Default Public Property ImportRelI(ByVal intcount As Integer) As Double
        Get
            Return importaI
        End Get
        Set(ByVal Value As Double)
            Array(intcount) = Value
        End Set
    End Property
    Public Property ImportRelII_1(ByVal intcount As Integer) As Double
        Get
            Return importaII_1
        End Get
        Set(ByVal importaII_1 As Double)
            ' Offset 3 places the second-level weights after the first-level ones; for example,
            ' index 2 lands in slot 5.
            Array(intcount + 3) = importaII_1
        End Set
    End Property

    Public Property ImportRelII_2(ByVal intcount As Integer) As Double
        Get
            Return importaII_2
        End Get
        Set(ByVal importaII_2 As Double)
            ' Offset 6 sends indexes 0 and 1 to slots 6 and 7.
            Array(intcount + 6) = importaII_2
        End Set
    End Property

    Public Property ImportRelII_3(ByVal intcount As Integer) As Double
        Get
            Return importaII_3
        End Get
        Set(ByVal importaII_3 As Double)
            ' Offset 8 sends index 0 to the last slot of Array.
            Array(intcount + 8) = importaII_3
        End Set
    End Property

    ''' <summary>
    ''' Copies all nine slots into the second column, which relies on BuildTableCriteres having
    ''' created exactly nine rows.
    ''' </summary>
    Public Sub PopulateTableCriteres()
        Dim intcount As Integer
        For intcount = 0 To 8
            TableCriteres.Rows(intcount).Item(1) = Array(intcount)
        Next
    End Sub
End Class
