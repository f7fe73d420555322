''' <summary>
''' A dialog that makes a new list folder under DataFolder, either with a new empty .ini file or by
''' copying an existing list's .ini and its side files. The constructor picks the mode, and Load
''' proposes a time-stamped folder name. OK creates the folder and sets the shared
''' CurrentDirectoryPath, then CreateFile or DuplicateFile writes the list file. That step records
''' its path in CurrentFilePath and in FileName, for the caller to read after an OK result.
''' </summary>
Public Class CreerRepert
    ''' <summary>
    ''' Stays empty after Cancel or a failed copy, so FileName then returns "".
    ''' </summary>
    Dim _FileName As String = ""

    Private _DuplicateFileName As String

    Sub New(ByVal DuplicateFileName As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If Not DuplicateFileName = "" Then
            _DuplicateFileName = DuplicateFileName
            Me.Text = "Dupliquer une liste ..."
        Else
            Me.Text = "Créer une liste ..."
        End If
    End Sub

    Private Sub CreerRepert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Proposes a unique default name; at 9:05:03 the time part reads "9h05 03".
        TextBox1.Text = Format(Now, "M-d-yyyy - H'h'mm ss")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim FileName As String

        ' Slashes become the system's separator, so a name such as "a/b" creates the nested
        ' folders a and b in the data folder.
        FileName = TextBox1.Text.Replace("/"c, IO.Path.DirectorySeparatorChar)


        ' Also true when _DuplicateFileName was never set, because a Nothing string equals ""
        ' here.
        If _DuplicateFileName = "" Then


            If IO.Directory.Exists(IO.Path.Combine(DataFolder, FileName)) = False Then
                Try
                    My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(DataFolder, FileName))
                    ' Must be set before CreateFile or DuplicateFile, which build the new file
                    ' path from it. It ends with a separator, as the readers of the list's files
                    ' expect.
                    CurrentDirectoryPath = IO.Path.Combine(DataFolder, FileName) & IO.Path.DirectorySeparatorChar
                    CreateFile()
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                ' The dialog stays open, so the user can edit the name and retry; Chr(13) puts the
                ' advice on its own line.
                MessageBox.Show(("Le dossier " & TextBox1.Text & " existe déjà ..." & Chr(13) & "Veuillez choisir un autre nom."), "Enregistrement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            Try
                ' In duplicate mode the existence check sits inside the Try, so an error from it
                ' is shown in a message box.
                If IO.Directory.Exists(IO.Path.Combine(DataFolder, FileName)) = False Then
                    My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(DataFolder, FileName))
                    CurrentDirectoryPath = IO.Path.Combine(DataFolder, FileName) & IO.Path.DirectorySeparatorChar
                    DuplicateFile()
                    Me.DialogResult = DialogResult.OK
                    Me.Close()

                Else
                    MessageBox.Show(("Le dossier " & TextBox1.Text & " existe déjà ..." & Chr(13) & "Veuillez choisir un autre nom."), "Enregistrement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CreateFile()
        Try

            ' The StreamWriter creates the file, or empties it if it exists, and closing it at
            ' once leaves an empty list.
            Dim FileName As String = IO.Path.Combine(CurrentDirectoryPath, "Liste des DCI - " & Format(Now, "dd-MM-yyyy") & ".ini")
            Dim Fichier As New IO.StreamWriter(FileName)
            Fichier.Close()
            _FileName = FileName
            CurrentFilePath = FileName
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub DuplicateFile()
        Try
            Dim FileName As String = IO.Path.Combine(CurrentDirectoryPath, "Liste des DCI - " & Format(Now, "dd-MM-yyyy") & ".ini")
            ' Blanking the last segment and rejoining gives the source folder: "C:\d\l\x.ini"
            ' becomes "C:\d\l\\", ending in two separators.
            Dim Path As String() = _DuplicateFileName.Split(IO.Path.DirectorySeparatorChar)
            Path(Path.GetUpperBound(0)) = ""
            Dim NewPath As String = ""

            For i As Integer = 0 To Path.GetUpperBound(0)
                NewPath = NewPath & Path(i) & IO.Path.DirectorySeparatorChar
            Next
            ' Without overwrite, Copy throws if the target exists, and the side files below are
            ' then skipped.
            System.IO.File.Copy(_DuplicateFileName, FileName)
            ' Each side file is copied only if the source list has it.
            If IO.File.Exists(NewPath & "Specifications.xml") Then System.IO.File.Copy(NewPath & "Specifications.xml", IO.Path.Combine(CurrentDirectoryPath, "Specifications.xml"))
            If IO.File.Exists(NewPath & "Criteres.xml") Then System.IO.File.Copy(NewPath & "Criteres.xml", IO.Path.Combine(CurrentDirectoryPath, "Criteres.xml"))
            If IO.File.Exists(NewPath & "Pourcent.txt") Then System.IO.File.Copy(NewPath & "Pourcent.txt", IO.Path.Combine(CurrentDirectoryPath, "Pourcent.txt"))
            _FileName = FileName
            CurrentFilePath = FileName

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Read by the caller after an OK result, to get the new list file.
    ''' </summary>
    Public ReadOnly Property FileName() As String
        Get
            Return _FileName
        End Get
    End Property

End Class
