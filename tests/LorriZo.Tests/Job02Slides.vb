''' <summary>
''' Walks the presentation slides: each PictureBoxSuite click moves the centre panel one slide on,
''' from frmIntro through to frmDci, and each PictureBoxRetour click moves it one back. Reaching
''' frmDci also puts frmLists in the left panel.
''' </summary>
Public Class Job02Slides
    <Fact>
    Public Sub WalksTheSlidesForwardAndBackAndTheTopButtons()
        Run(Sub()
                MainForm().ShowFormIntro()
                Click(App.frmIntro.PictureBoxSuite)
                Assert.Same(App.frmContext, Center())
                Click(App.frmContext.PictureBoxSuite)
                Assert.Same(App.frmEnjeux, Center())
                Click(App.frmEnjeux.PictureBoxSuite)
                Assert.Same(App.frmProblematique, Center())
                Click(App.frmProblematique.PictureBoxSuite)
                Assert.Same(App.frmConclusion, Center())
                Click(App.frmConclusion.PictureBoxSuite)
                Assert.Same(App.frmDci, Center())
                Assert.Contains(App.frmLists, MainForm().PanelLeft.Controls.Cast(Of Control)())

                ' The top buttons jump directly: PictureBox1 goes from frmDci back to frmIntro,
                ' and PictureBoxSommaire goes from there straight to frmDci.
                Click(MainForm().PictureBox1)
                Assert.Same(App.frmIntro, Center())
                Click(MainForm().PictureBoxSommaire)
                Assert.Same(App.frmDci, Center())

                ' The backward walk starts from frmConclusion shown directly, so it does not
                ' depend on where the forward walk ended.
                MainForm().ShowFormConclusion()
                Click(App.frmConclusion.PictureBoxRetour)
                Assert.Same(App.frmProblematique, Center())
                Click(App.frmProblematique.PictureBoxRetour)
                Assert.Same(App.frmEnjeux, Center())
                Click(App.frmEnjeux.PictureBoxRetour)
                Assert.Same(App.frmContext, Center())
                Click(App.frmContext.PictureBoxRetour)
                Assert.Same(App.frmIntro, Center())
            End Sub)
    End Sub
End Class
