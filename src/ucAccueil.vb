''' <summary>
''' Vue d'accueil affichée au démarrage et par le bouton "Accueil".
''' </summary>
Public Class ucAccueil

End Class
