''' <summary>
''' Closes the main window twice: No on the confirmation keeps it visible, and Yes disposes it.
''' After Yes, the bar colour set just before must be written into the single user.config under
''' local application data.
''' </summary>
Public Class Job17Close
    <Fact>
    Public Sub AsksFirstKeepsTheWindowOnNoAndSavesTheSettingsOnYes()
        Dim Main As frmMain = MainForm()
        Dim Texts = Answering(Sub() Main.Close(), DialogResult.No)
        Assert.Equal("Souhaitez-vous fermer l'application ?", Texts.Single())
        Run(Sub() Assert.True(Main.Visible))

        Run(Sub() Global.LorriZo.My.MySettings.Default.GraphBarColor = Color.DarkRed)
        Answering(Sub() Main.Close(), DialogResult.Yes)
        Assert.True(Main.IsDisposed)
        Dim Saved As String = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Single()
        Assert.Contains("DarkRed", File.ReadAllText(Saved))
    End Sub
End Class
