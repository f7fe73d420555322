''' <summary>
''' Step form that raises next or back events on picture clicks, leaving navigation to its listener,
''' and reloads its main image whenever shown.
''' </summary>
Public Class frmEnjeux

    Public Event ShowNextStep()
    Public Event ShowBackStep()


    Private Sub PictureBoxSuite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSuite.Click
        RaiseEvent ShowNextStep()
    End Sub

    Private Sub PictureBoxRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxRetour.Click
        RaiseEvent ShowBackStep()
    End Sub

    Private Sub frmEnjeux_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on hiding, so only showing sets the image.
        If Me.Visible Then
            PictureBoxMain.Image = My.Resources.Resources.test
        End If
    End Sub
End Class
