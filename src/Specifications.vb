Imports System.IO
Public Class Specifications
    ''' <summary>
    ''' Working table: column 0 is DCI and the primary key, C1 is Integer, C2–C9 are Double, C10–C16
    ''' hold the marks and Valide is a string.
    ''' </summary>
    Private _DataSource As DataTable
    ''' <summary>
    ''' Holds either the table read from the file or, for writing, DataSource itself; its tables are
    ''' cleared before each read and write because a DataTable can belong to only one DataSet at a
    ''' time.
    ''' </summary>
    Private ds As DataSet = New DataSet("dsSpecifications")
    ''' <summary>
    ''' Same schema as DataSource; Populate refills it with the rows marked valid, and Write(True)
    ''' copies it back.
    ''' </summary>
    Private _DataCopy As DataTable
    ''' <summary>
    ''' Replaced only when Populate finds no error; otherwise it keeps its previous table.
    ''' </summary>
    Public TableResultats As DataTable = New DataTable
    ''' <summary>
    ''' Number of missing values found by the last Populate; zero means TableResultats was rebuilt.
    ''' </summary>
    Public ErrorCount As Integer
    Private dtDCI As DataTable
    Private mDT As DataTable
    ''' <summary>
    ''' Number of valid rows, set by MakeDTResult; the criterion methods size their matrices with
    ''' it, so they must run after MakeDTResult.
    ''' </summary>
    Private countrow As Integer
    ''' <summary>
    ''' Result table under construction, created anew by each Populate and filled by the criterion
    ''' methods.
    ''' </summary>
    Private dtResult As DataTable

    Sub New()
        _DataSource = New DataTable("dtSpecifications")
        _DataCopy = New DataTable
        ' Columns and the key must exist before Read, because Read uses Rows.Find, which needs a
        ' primary key.
        BuildDataColumns()
        Read()

    End Sub

    ''' <summary>
    ''' Setting it replaces the table used by Read, Write and Populate; a replacement needs the same
    ''' column order and a DCI primary key, since rows are found by key and columns by position.
    ''' </summary>
    Public Property DataSource As DataTable
        Set(ByVal value As DataTable)
            _DataSource = value
        End Set
        Get
            Return _DataSource
        End Get

    End Property

    Public ReadOnly Property DataCopy() As DataTable
        Get
            Return _DataCopy
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds DataSource from the current criteria list and fills it from the saved file. File
    ''' rows whose DCI is not in the list are dropped, listed DCIs missing from the file keep DBNull
    ''' values, and any exception is shown in a message box rather than raised. The path is joined
    ''' to the file name with no separator added.
    ''' </summary>
    Public Sub Read()
        Dim strLocation As String = App.CurrentDirectoryPath
        Try
            ' Recuperation des données saisies du fichier XML

            Dim Ligne As DataRow

            Dim ligneResult As DataRow
            ' Each Read starts from the criteria list alone, so edits not yet written are
            ' discarded.
            _DataSource.Rows.Clear()
            For Each mi As DictionaryEntry In App.CurrentCritereItems
                Ligne = _DataSource.NewRow
                ' The DCI comes from indexing CurrentCritereItems by each entry's value; DCI is
                ' the key, so a repeated value raises a constraint error, which ends Read through
                ' the Catch.
                Ligne("DCI") = App.CurrentCritereItems(mi.Value)
                _DataSource.Rows.Add(Ligne)
            Next

            ' Removes the table left by the previous Read or Write, including DataSource itself,
            ' before ReadXml adds the file's table.
            ds.Tables.Clear()

            If File.Exists(strLocation & "Specifications.xml") = True Then
                ' Without a schema, ReadXml infers the table and types every column as String, so
                ' the values below are converted into DataSource's types.
                ds.ReadXml(App.CurrentDirectoryPath & "Specifications.xml")

                If Not IsNothing(ds.Tables("dtSpecifications")) Then

                    ' Values are merged by column name into the row with the same DCI. The file's
                    ' columns come in the order ReadXml first meets them, which differs from
                    ' Write's when the first row omits an empty value.
                    For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        Ligne = ds.Tables(0).Rows(I)
                        ' Find searches DataSource's DCI key; a file DCI absent from the current
                        ' list gives Nothing and that file row is skipped.
                        ligneResult = _DataSource.Rows.Find(Ligne("DCI"))
                        If Not IsNothing(ligneResult) Then
                            ' Starts at 1; the DCI column is column 0 of DataSource and is never
                            ' overwritten.
                            For J As Integer = 1 To ds.Tables(0).Columns.Count - 1
                                ' K is the column's position in DataSource, looked up by name; a
                                ' name DataSource lacks gives -1, which matches no Case below, so
                                ' that value is ignored.
                                Dim K As Integer = _DataSource.Columns.IndexOf(ds.Tables(0).Columns(J).ColumnName)
                                ' A DBNull value in the file leaves the DataSource cell empty.
                                If Not IsDBNull(ds.Tables(0).Rows(I).Item(J)) Then
                                    Select Case K
                                        Case 1

                                            ' C1 is Integer; a string that cannot be converted
                                            ' throws and ends Read through the Catch.
                                            ligneResult(K) = CType(ds.Tables(0).Rows(I).Item(J), Integer)

                                        Case 2 To 9

                                            ' The point is replaced with a comma before IsNumeric
                                            ' and CType, which parse with the current culture; a
                                            ' value that fails IsNumeric leaves the cell DBNull,
                                            ' and it later counts as missing.
                                            Dim stringvalue As String = ds.Tables(0).Rows(I).Item(J).Replace(".", ",")
                                            If IsNumeric(stringvalue) Then
                                                ligneResult(K) = CType(stringvalue, Double)
                                            End If


                                        Case 10 To 17

                                            ' Positions 10 to 17, the marks and Valide, are copied
                                            ' as text.
                                            ligneResult(K) = ds.Tables(0).Rows(I).Item(J)

                                    End Select


                                End If
                            Next

                        End If
                    Next

                End If


            End If
            If ds.Tables.Count = 0 Then
                ' Reached when no table was read; DataSource is attached to ds. When the file was
                ' read, ds keeps the file's table until Write replaces it.
                ds.Tables.Add(_DataSource)
            End If


            ' Contrôle et mise en ordre éventuelle par rapport à la
            ' liste des critères sélectionnés

            Dim dbnullcount As Integer = 0

            ' Marks and Valide start at their defaults and the merge never writes DBNull, so only
            ' C1–C9 can be empty here.
            For I As Integer = 0 To _DataSource.Rows.Count - 1
                For j As Integer = 0 To _DataSource.Columns.Count - 1
                    If IsDBNull(_DataSource.Rows.Item(I).Item(j)) Or IsNothing(_DataSource.Rows.Item(I).Item(j)) Then

                        dbnullcount = dbnullcount + 1
                    End If
                Next
            Next
            'cas où la table de spécifications est déjà entièrement saisie
            If dbnullcount = 0 Then

                ' This test is stricter than Populate's own check: a row with only C5 or only C6
                ' empty blocks the automatic Populate here, yet would pass in Populate.
                Populate()

            End If


        Catch ex As Exception
            ' Errors from reading, converting or Populate are shown and not raised, which can
            ' leave DataSource partly filled.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves DataSource to Specifications.xml, overwriting the file. With RestoreData True it first
    ''' copies the values of each DataCopy row, from column 1 on, into the DataSource row with the
    ''' same DCI, undoing edits made since the last Populate; rows not in DataCopy keep their edits.
    ''' </summary>
    Public Sub Write(Optional ByVal RestoreData As Boolean = False)
        Dim mRow As DataRow

        Try
            If RestoreData Then

                Dim I, J As Integer
                For I = 0 To _DataCopy.Rows.Count - 1
                    ' Column 0 of DataCopy is DCI; a DCI no longer in DataSource is skipped.
                    mRow = _DataSource.Rows.Find(_DataCopy.Rows(I).Item(0))
                    If Not IsNothing(mRow) Then
                        For J = 1 To _DataCopy.Columns.Count - 1
                            ' Positions match because DataCopy is a clone of DataSource's schema.
                            mRow(J) = _DataCopy.Rows(I).Item(J)
                        Next
                    End If
                Next
                ' AcceptChanges makes the restored values the rows' unchanged state.
                _DataSource.AcceptChanges()
            End If
            ds.Tables.Clear()
            ' DataSource becomes the only table in ds, so WriteXml writes just these rows.
            ds.Tables.Add(_DataSource)
            ' WriteXml writes doubles with a point as the decimal separator, which Read turns back
            ' into a comma before parsing.
            ds.WriteXml(App.CurrentDirectoryPath & "Specifications.xml")
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Turns every zero in C2–C9 into DBNull, so a zero counts as missing in the checks of Read and
    ''' Populate; an error on one cell is shown and the loop goes on with the next cell.
    ''' </summary>
    Private Sub MapZeroItems()

        With _DataSource
            For I As Integer = 0 To .Rows.Count - 1
                For J As Integer = 2 To 9
                    Try
                        If Not IsDBNull(.Rows(I).Item(J)) Then

                            If .Rows(I).Item(J) = 0 Then .Rows(I).Item(J) = DBNull.Value

                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Other methods address columns by position (1 for volume, 2–9 for doubles, 10–14 and 15–16
    ''' for the two mark groups, 17 for Valide), so the order of the Add calls must stay as it is.
    ''' </summary>
    Private Sub BuildDataColumns()
        With _DataSource
            ' DCI is typed Object, so any value from the criteria list can serve as key.
            .Columns.Add(New DataColumn("DCI", GetType(Object)))

            .Columns.Add(New DataColumn("C1", GetType(Integer)))
            .Columns("C1").Caption = "Volume de fabrication"
            .Columns.Add(New DataColumn("C2", GetType(Double)))
            .Columns("C2").Caption = "Prix par conditionnement (€)"
            .Columns.Add(New DataColumn("C3", GetType(Double)))
            .Columns("C3").Caption = "Dose du conditionnement (mg/condit.) ou (UI/condit.)"
            .Columns.Add(New DataColumn("C4", GetType(Double)))
            .Columns("C4").Caption = "Prix par mg ou par UI (€)"
            .Columns.Add(New DataColumn("C5", GetType(Double)))
            .Columns("C5").Caption = "Dose protocolaire standard (mg/m²) ou (UI/m²)"
            .Columns.Add(New DataColumn("C6", GetType(Double)))
            .Columns("C6").Caption = "Dose protocolaire standard (mg/kg) ou (UI/kg)"
            .Columns.Add(New DataColumn("C7", GetType(Double)))
            .Columns("C7").Caption = "Prix pour un patient type (€)"
            .Columns.Add(New DataColumn("C8", GetType(Double)))
            .Columns("C8").Caption = "Stabilité après dilution (h)"
            .Columns.Add(New DataColumn("C9", GetType(Double)))
            .Columns("C9").Caption = "Intervalle (j) prescription /administration prévue"

            .Columns.Add(New DataColumn("C10", GetType(String)))
            .Columns("C10").Caption = "Très facile"
            ' C10–C16 default to "" rather than DBNull, so an unmarked cell alone never counts
            ' as missing; Populate asks for one mark in each group. A mark is the string "X".
            .Columns(10).AllowDBNull = True
            .Columns(10).DefaultValue = ""
            .Columns.Add(New DataColumn("C11", GetType(String)))
            .Columns("C11").Caption = "Facile"
            .Columns(11).AllowDBNull = True
            .Columns(11).DefaultValue = ""
            .Columns.Add(New DataColumn("C12", GetType(String)))
            .Columns("C12").Caption = "Moyen"

            .Columns(12).AllowDBNull = True
            .Columns(12).DefaultValue = ""
            .Columns.Add(New DataColumn("C13", GetType(String)))
            .Columns("C13").Caption = "Difficile"
            .Columns(13).AllowDBNull = True
            .Columns(13).DefaultValue = ""

            .Columns.Add(New DataColumn("C14", GetType(String)))
            .Columns("C14").Caption = "Très difficile"
            .Columns(14).AllowDBNull = True
            .Columns(14).DefaultValue = ""
            .Columns.Add(New DataColumn("C15", GetType(String)))
            .Columns("C15").Caption = "Oui"
            .Columns(15).AllowDBNull = True
            .Columns(15).DefaultValue = ""
            .Columns.Add(New DataColumn("C16", GetType(String)))
            .Columns("C16").Caption = "Non"
            .Columns(16).AllowDBNull = True
            .Columns(16).DefaultValue = ""
            .Columns.Add(New DataColumn("Valide", GetType(String)))
            ' New rows start as valid, since Populate keeps the rows whose Valide is the string
            ' "1".
            .Columns("Valide").DefaultValue = "1"
            .Columns(17).AllowDBNull = True

            ' The key lets Read and Write find rows with Rows.Find and makes a duplicate DCI fail
            ' on insert.
            _DataSource.PrimaryKey = New DataColumn() {.Columns("DCI")}


        End With

        ' Clone copies the columns, defaults and key but no rows.
        _DataCopy = _DataSource.Clone

    End Sub

    ''' <summary>
    ''' ErrorCount counts per valid row: an empty cell in C1–C4, C7–C9, C11–C14, C16 or Valide adds
    ''' one, C5 and C6 empty together add two (once at J = 5 and once at J = 6), and an unmarked
    ''' group adds one. Example: a row with C5 and C6 empty and no mark in C10–C14 gives ErrorCount
    ''' 3.
    ''' </summary>
    Public Sub Populate()
        ' Construit la table des résultats à partir des seules specifications valides i.e. datagridviewcheckbox cochées
        dtResult = New DataTable("Résultats")

        ' Emptied first, so DataCopy holds only the rows valid at this call; Write(True) restores
        ' from this snapshot.
        _DataCopy.Rows.Clear()
        For I As Integer = 0 To _DataSource.Rows.Count - 1
            ' Any Valide value other than "1" leaves the row out of the ranking.
            If _DataSource.Rows(I)("Valide") = "1" Then
                _DataCopy.ImportRow(_DataSource.Rows(I))
            End If
        Next
        'control of data
        ErrorCount = 0
        For I As Integer = 0 To _DataCopy.Rows.Count - 1
            For J As Integer = 0 To _DataCopy.Columns.Count - 1
                If J = 5 Or J = 6 Then
                    If IsDBNull(_DataCopy.Rows.Item(I).Item(5)) And IsDBNull(_DataCopy.Rows.Item(I).Item(6)) Then
                        ErrorCount = ErrorCount + 1
                    End If
                ElseIf J = 10 Or J = 15 Then
                    ' The marks C10–C14 and C15–C16 are alternatives too: a row needs one "X" in
                    ' each group, and an unmarked group counts once.
                    Dim Marks As String = ""
                    For K As Integer = J To If(J = 10, 14, 16)
                        ' Any non-empty cell in the group makes the joined string non-empty.
                        Marks = Marks & _DataCopy.Rows.Item(I).Item(K)
                    Next
                    If Marks = "" Then
                        ErrorCount = ErrorCount + 1
                    End If
                Else
                    If IsDBNull(_DataCopy.Rows.Item(I).Item(J)) Then
                        ErrorCount = ErrorCount + 1
                    End If
                End If
            Next
        Next

        ' When errors were found nothing is computed, and TableResultats keeps the table from the
        ' previous successful call.
        If ErrorCount = 0 Then
            mDT = _DataCopy
            ' MakeDTResult must run first: it adds the DCI rows and sets countrow, which every
            ' criterion method uses to size its matrix and to index dtResult rows.
            MakeDTResult(mDT)

            ' Each call appends one Double score column to dtResult, in call order; the returned
            ' tables are not used.
            Volfab(mDT, dtResult)
            Repetitivite(mDT, dtResult)
            HorizPrescr(mDT, dtResult)
            DiffManip(mDT, dtResult)
            Stabilite(mDT, dtResult)
            Prix(mDT, dtResult)

            Me.TableResultats = dtResult
        End If


    End Sub


    ''' <summary>
    ''' Adds a read-only, non-null DCI column and one row per valid row in DataCopy order, so row J
    ''' of dtResult matches row J of mdt in every criterion method.
    ''' </summary>
    Private Function MakeDTResult(ByVal mdt As DataTable)
        Dim dcResult As DataColumn = New DataColumn
        Dim drResult As DataRow
        With dcResult
            .Caption = "DCI"
            .ColumnName = "DCI"
            .DataType = GetType(Object)
            .AllowDBNull = False
            .ReadOnly = True
        End With
        dtResult.Columns.Add(dcResult)
        ' With no valid rows countrow is 0, and the criterion methods then allocate empty arrays
        ' and add empty columns.
        countrow = mdt.Rows.Count


        For I As Integer = 0 To countrow - 1
            drResult = dtResult.NewRow
            drResult("DCI") = mdt.Rows(I)("DCI")

            dtResult.Rows.Add(drResult)
        Next
        Return dtResult
    End Function

    ''' <summary>
    ''' Scores C1: for each pair, R is row k's volume minus row I+1's, and the larger volume gets 3,
    ''' 5, 7 or 9 when |R| exceeds 2, 5, 10 or 15, the other row the reciprocal; |R| up to 2 gives 1
    ''' both ways. Example: volumes 10 and 4 give R = 6, so a = [[1, 5], [0.2, 1]]; column sums 1.2
    ''' and 6 normalize both columns to 0.833 and 0.167, which become the VolFab scores.
    ''' </summary>
    Private Function Volfab(ByVal mdt As DataTable, ByVal dtresult As DataTable)
        Dim R As Double
        Dim I, J, k As Integer
        Dim somcol() As Double
        Dim moysomcol() As Double
        Dim Vola As Double
        Dim Volb As Double
        ' The diagonal is 1 and each pair sets a(k, j) and a(j, k) to reciprocals, so the matrix
        ' is full before normalization.
        Dim a(countrow - 1, countrow - 1) As Double

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For k = 0 To countrow - 1

            ' Each unordered pair is visited once, with k as the earlier row; the bound keeps I +
            ' 1 within the rows.
            For I = k To countrow - 2
                Vola = mdt.Rows(k).Item(1)

                Volb = mdt.Rows(I + 1).Item(1)
                R = Vola - Volb
                Select Case True
                    Case R < 0
                        Select Case True

                            ' Bands are closed at the top: |R| = 5 falls in the 3 band, not the 5
                            ' band.
                            Case Math.Abs(R) <= 2
                                a(k, I + 1) = 1
                                a(I + 1, k) = 1
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 5
                                a(k, I + 1) = 1 / 3
                                a(I + 1, k) = 3
                            Case Math.Abs(R) > 5 And Math.Abs(R) <= 10
                                a(k, I + 1) = 0.2
                                a(I + 1, k) = 5
                            Case Math.Abs(R) > 10 And Math.Abs(R) <= 15
                                a(k, I + 1) = 1 / 7
                                a(I + 1, k) = 7
                            Case Math.Abs(R) > 15
                                a(k, I + 1) = 1 / 9
                                a(I + 1, k) = 9
                        End Select
                    Case R >= 0
                        Select Case True

                            Case Math.Abs(R) <= 2
                                a(k, I + 1) = 1
                                a(I + 1, k) = 1
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 5
                                a(k, I + 1) = 3
                                a(I + 1, k) = 1 / 3
                            Case Math.Abs(R) > 5 And Math.Abs(R) <= 10
                                a(k, I + 1) = 5
                                a(I + 1, k) = 0.2
                            Case Math.Abs(R) > 10 And Math.Abs(R) <= 15
                                a(k, I + 1) = 7
                                a(I + 1, k) = 1 / 7
                            Case Math.Abs(R) > 15
                                a(k, I + 1) = 9
                                a(I + 1, k) = 1 / 9
                        End Select

                End Select

            Next
        Next
        ' somcol(I) is the sum of column I; every entry is positive, so no sum is zero.
        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                ' After this division each column sums to 1.
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            ' Row averages of a column-normalized matrix add up to 1 over all rows, so a single
            ' valid row scores 1.
            moysomcol(J) = moysomcol(J) / countrow
        Next


        ' Adding a column name that already exists throws, which is why Populate creates a new
        ' dtResult each time.
        dtresult.Columns.Add(New DataColumn("VolFab", GetType(Double)))

        For J = 0 To countrow - 1

            dtresult.Rows(J).Item("VolFab") = moysomcol(J)

        Next
        Return dtresult

    End Function
    ''' <summary>
    ''' Scores the C15/C16 marks: a row is coded 1 for an "X" in C15 and 2 for an "X" in C16, C15
    ''' checked first. A C16 row against a C15 row gets 9 and the C15 row 1/9; equal codes give 1.
    ''' Example: rows marked C15 then C16 give a = [[1, 1/9], [9, 1]]; columns sum to 10 and 10/9,
    ''' both normalize to 0.1 and 0.9, so the scores are 0.1 and 0.9.
    ''' </summary>
    Private Function Repetitivite(ByVal mdt As DataTable, ByVal dtResult As DataTable)
        Dim R As Integer
        Dim I, J, K As Integer
        Dim somcol() As Double
        Dim moysomcol() As Double

        Dim a(countrow - 1, countrow - 1) As Double
        Dim x, y As Integer

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For K = 0 To countrow - 1

            For I = K To countrow - 2
                If mdt.Rows(K).Item(15) = "X" Then
                    x = 1
                ElseIf mdt.Rows(K).Item(16) = "X" Then
                    x = 2
                End If
                If mdt.Rows(I + 1).Item(15) = "X" Then
                    y = 1
                ElseIf mdt.Rows(I + 1).Item(16) = "X" Then
                    y = 2
                End If
                ' With codes 1 and 2, R is -1, 0 or 1.
                R = x - y
                Select Case True
                    Case R < 0
                        Select Case True
                            Case Math.Abs(R) = 0
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1

                            Case Math.Abs(R) = 1
                                a(K, I + 1) = 1 / 9
                                a(I + 1, K) = 9
                        End Select
                    Case R >= 0
                        Select Case True
                            Case Math.Abs(R) = 0
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1

                            Case Math.Abs(R) = 1
                                a(K, I + 1) = 9
                                a(I + 1, K) = 1 / 9

                        End Select

                End Select

            Next
        Next

        ' Same normalization as Volfab: column sums, division by them, then row averages over
        ' countrow rows.
        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            moysomcol(J) = moysomcol(J) / countrow
        Next

        dtResult.Columns.Add(New DataColumn("RepetitiviteDose", GetType(Double)))

        For J = 0 To countrow - 1

            dtResult.Rows(J).Item("RepetitiviteDose") = moysomcol(J)

        Next
        Return dtResult

    End Function

    ''' <summary>
    ''' Scores C9 like Volfab, favoring the larger value, with band limits 1, 2, 3 and 5. Example:
    ''' values 7 and 3 give R = 4, in the (3, 5] band, so row k gets 7 and the other 1/7; two such
    ''' rows score 0.875 and 0.125.
    ''' </summary>
    Private Function HorizPrescr(ByVal mdt As DataTable, ByVal dtResult As DataTable)
        Dim I, J, k As Integer
        Dim R As Double
        Dim somcol() As Double
        Dim moysomcol() As Double

        Dim a(countrow - 1, countrow - 1) As Double
        Dim x, y As Double

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For k = 0 To countrow - 1

            For I = k To countrow - 2
                ' Position 9 is C9; Populate's check has ruled out DBNull here before the
                ' assignment to a Double.
                x = mdt.Rows(k).Item(9)

                y = mdt.Rows(I + 1).Item(9)

                R = x - y
                Select Case True
                    Case R < 0
                        Select Case True

                            Case Math.Abs(R) <= 1
                                a(k, I + 1) = 1
                                a(I + 1, k) = 1
                            Case Math.Abs(R) > 1 And Math.Abs(R) <= 2
                                a(k, I + 1) = 1 / 3
                                a(I + 1, k) = 3
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 3
                                a(k, I + 1) = 0.2
                                a(I + 1, k) = 5
                            Case Math.Abs(R) > 3 And Math.Abs(R) <= 5
                                a(k, I + 1) = 1 / 7
                                a(I + 1, k) = 7
                            Case Math.Abs(R) > 5
                                a(k, I + 1) = 1 / 9
                                a(I + 1, k) = 9
                        End Select
                    Case R >= 0
                        Select Case True

                            Case Math.Abs(R) <= 1
                                a(k, I + 1) = 1
                                a(I + 1, k) = 1
                            Case Math.Abs(R) > 1 And Math.Abs(R) <= 2
                                a(k, I + 1) = 3
                                a(I + 1, k) = 1 / 3
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 3
                                a(k, I + 1) = 5
                                a(I + 1, k) = 0.2
                            Case Math.Abs(R) > 3 And Math.Abs(R) <= 5
                                a(k, I + 1) = 7
                                a(I + 1, k) = 1 / 7
                            Case Math.Abs(R) > 5
                                a(k, I + 1) = 9
                                a(I + 1, k) = 1 / 9
                        End Select

                End Select

            Next
        Next

        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            moysomcol(J) = moysomcol(J) / countrow
        Next

        dtResult.Columns.Add(New DataColumn("HorizonPrescription", GetType(Double)))

        For J = 0 To countrow - 1

            dtResult.Rows(J).Item("HorizonPrescription") = moysomcol(J)

        Next
        Return dtResult


    End Function

    ''' <summary>
    ''' Scores C8, favoring the larger value, with band limits 1, 2, 4 and 8. Example: 24 and 6 give
    ''' R = 18, above 8, so row K gets 9 and the other 1/9, and two such rows score 0.9 and 0.1.
    ''' </summary>
    Private Function Stabilite(ByVal mdt As DataTable, ByVal dtResult As DataTable)
        Dim I, J, K As Integer
        Dim R As Double
        Dim somcol() As Double
        Dim moysomcol() As Double

        Dim a(countrow - 1, countrow - 1) As Double
        Dim x, y As Double

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For K = 0 To countrow - 1

            For I = K To countrow - 2
                x = mdt.Rows(K).Item(8)

                y = mdt.Rows(I + 1).Item(8)

                R = x - y
                Select Case True
                    Case R < 0
                        Select Case True

                            Case Math.Abs(R) <= 1
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1
                            Case Math.Abs(R) > 1 And Math.Abs(R) <= 2
                                a(K, I + 1) = 1 / 3
                                a(I + 1, K) = 3
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 4
                                a(K, I + 1) = 0.2
                                a(I + 1, K) = 5
                            Case Math.Abs(R) > 4 And Math.Abs(R) <= 8
                                a(K, I + 1) = 1 / 7
                                a(I + 1, K) = 7
                            Case Math.Abs(R) > 8
                                a(K, I + 1) = 1 / 9
                                a(I + 1, K) = 9
                        End Select
                    Case R >= 0
                        Select Case True

                            Case Math.Abs(R) <= 1
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1
                            Case Math.Abs(R) > 1 And Math.Abs(R) <= 2
                                a(K, I + 1) = 3
                                a(I + 1, K) = 1 / 3
                            Case Math.Abs(R) > 2 And Math.Abs(R) <= 4
                                a(K, I + 1) = 5
                                a(I + 1, K) = 0.2
                            Case Math.Abs(R) > 4 And Math.Abs(R) <= 8
                                a(K, I + 1) = 7
                                a(I + 1, K) = 1 / 7
                            Case Math.Abs(R) > 8
                                a(K, I + 1) = 9
                                a(I + 1, K) = 1 / 9
                        End Select

                End Select

            Next
        Next
        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            moysomcol(J) = moysomcol(J) / countrow
        Next

        dtResult.Columns.Add(New DataColumn("Stabilite", GetType(Double)))

        For J = 0 To countrow - 1

            dtResult.Rows(J).Item("Stabilite") = moysomcol(J)

        Next
        Return dtResult
    End Function

    ''' <summary>
    ''' Scores C7 the other way round: the cheaper row gets 3, 5, 7 or 9 when the gap exceeds 25,
    ''' 50, 100 or 300, the dearer row the reciprocal. Example: prices 120 and 10 give R = 110, in
    ''' the (100, 300] band, so a(K, I+1) = 1/7 and a(I+1, K) = 7; the 120 row scores 0.125 and the
    ''' 10 row 0.875.
    ''' </summary>
    Private Function Prix(ByVal mdt As DataTable, ByVal dtResult As DataTable)
        Dim R As Double
        Dim I, J, K As Integer
        Dim somcol() As Double
        Dim moysomcol() As Double

        Dim a(countrow - 1, countrow - 1) As Double
        Dim x, y As Double

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For K = 0 To countrow - 1

            For I = K To countrow - 2
                x = mdt.Rows(K).Item(7)

                y = mdt.Rows(I + 1).Item(7)

                R = x - y
                Select Case True
                    Case R < 0
                        Select Case True

                            Case Math.Abs(R) <= 25
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1
                            ' Under R < 0 row K is the cheaper, so it takes the integer entry
                            ' here, the reverse of Volfab.
                            Case Math.Abs(R) > 25 And Math.Abs(R) <= 50
                                a(K, I + 1) = 3
                                a(I + 1, K) = 1 / 3
                            Case Math.Abs(R) > 50 And Math.Abs(R) <= 100
                                a(K, I + 1) = 5
                                a(I + 1, K) = 0.2
                            Case Math.Abs(R) > 100 And Math.Abs(R) <= 300
                                a(K, I + 1) = 7
                                a(I + 1, K) = 1 / 7
                            Case Math.Abs(R) > 300
                                a(K, I + 1) = 9
                                a(I + 1, K) = 1 / 9
                        End Select
                    Case R >= 0
                        Select Case True

                            Case Math.Abs(R) <= 25
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1
                            Case Math.Abs(R) > 25 And Math.Abs(R) <= 50
                                a(K, I + 1) = 1 / 3
                                a(I + 1, K) = 3
                            Case Math.Abs(R) > 50 And Math.Abs(R) <= 100
                                a(K, I + 1) = 0.2
                                a(I + 1, K) = 5
                            Case Math.Abs(R) > 100 And Math.Abs(R) <= 300
                                a(K, I + 1) = 1 / 7
                                a(I + 1, K) = 7
                            Case Math.Abs(R) > 300
                                a(K, I + 1) = 1 / 9
                                a(I + 1, K) = 9
                        End Select

                End Select

            Next
        Next

        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            moysomcol(J) = moysomcol(J) / countrow
        Next

        dtResult.Columns.Add(New DataColumn("Prix", GetType(Double)))

        For J = 0 To countrow - 1

            dtResult.Rows(J).Item("Prix") = moysomcol(J)

        Next
        Return dtResult
    End Function

    ''' <summary>
    ''' Scores the C10–C14 marks: the first "X" sets a level from 1 (C10) to 5 (C14). The row with
    ''' the higher level gets 3, 5, 7 or 9 for a level gap of 1 to 4, the other row the reciprocal.
    ''' Example: levels 1 and 3 give R = -2, so a(K, I+1) = 1/5 and a(I+1, K) = 5, and the scores
    ''' are 0.167 and 0.833.
    ''' </summary>
    Private Function DiffManip(ByVal mdt As DataTable, ByVal dtResult As DataTable)
        Dim R As Integer
        Dim I, J, K As Integer
        Dim somcol() As Double
        Dim moysomcol() As Double

        Dim a(countrow - 1, countrow - 1) As Double
        Dim x, y As Integer

        For I = 0 To countrow - 1
            a(I, I) = 1
        Next
        For K = 0 To countrow - 1

            For I = K To countrow - 2
                If mdt.Rows(K).Item(10) = "X" Then
                    x = 1
                ElseIf mdt.Rows(K).Item(11) = "X" Then
                    x = 2
                ElseIf mdt.Rows(K).Item(12) = "X" Then
                    x = 3
                ElseIf mdt.Rows(K).Item(13) = "X" Then
                    x = 4
                ElseIf mdt.Rows(K).Item(14) = "X" Then
                    x = 5
                End If
                If mdt.Rows(I + 1).Item(10) = "X" Then
                    y = 1
                ElseIf mdt.Rows(I + 1).Item(11) = "X" Then
                    y = 2
                ElseIf mdt.Rows(I + 1).Item(12) = "X" Then
                    y = 3
                ElseIf mdt.Rows(I + 1).Item(13) = "X" Then
                    y = 4
                ElseIf mdt.Rows(I + 1).Item(14) = "X" Then
                    y = 5
                End If
                ' R is an integer from -4 to 4, so each value falls into one Case.
                R = x - y
                Select Case True
                    Case R < 0
                        Select Case True
                            Case Math.Abs(R) = 0
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1

                            Case Math.Abs(R) = 1
                                a(K, I + 1) = 1 / 3
                                a(I + 1, K) = 3
                            Case Math.Abs(R) = 2
                                a(K, I + 1) = 1 / 5
                                a(I + 1, K) = 5
                            Case Math.Abs(R) = 3
                                a(K, I + 1) = 1 / 7
                                a(I + 1, K) = 7
                            Case Math.Abs(R) = 4
                                a(K, I + 1) = 1 / 9
                                a(I + 1, K) = 9
                        End Select
                    Case R >= 0
                        Select Case True
                            Case Math.Abs(R) = 0
                                a(K, I + 1) = 1
                                a(I + 1, K) = 1

                            Case Math.Abs(R) = 1
                                a(K, I + 1) = 3
                                a(I + 1, K) = 1 / 3
                            Case Math.Abs(R) = 2
                                a(K, I + 1) = 5
                                a(I + 1, K) = 1 / 5
                            Case Math.Abs(R) = 3
                                a(K, I + 1) = 7
                                a(I + 1, K) = 1 / 7
                            Case Math.Abs(R) = 4
                                a(K, I + 1) = 9
                                a(I + 1, K) = 1 / 9
                        End Select

                End Select

            Next
        Next

        ReDim somcol(countrow - 1)
        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                somcol(I) = somcol(I) + a(J, I)
            Next
        Next

        For I = 0 To countrow - 1
            For J = 0 To countrow - 1
                a(J, I) = a(J, I) / somcol(I)
            Next
        Next
        ReDim moysomcol(countrow - 1)
        For J = 0 To countrow - 1
            For I = 0 To countrow - 1
                moysomcol(J) = moysomcol(J) + a(J, I)
            Next
            moysomcol(J) = moysomcol(J) / countrow
        Next

        dtResult.Columns.Add(New DataColumn("DifficulteManipulation", GetType(Double)))

        For J = 0 To countrow - 1

            dtResult.Rows(J).Item("DifficulteManipulation") = moysomcol(J)

        Next
        Return dtResult
    End Function

End Class
