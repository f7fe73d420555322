''' <summary>
''' Ecran d'accueil affiché par My.Application pendant le chargement de frmMain.
''' </summary>
Public Class frmSplash

End Class
