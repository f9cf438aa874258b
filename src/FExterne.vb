''' <summary>
''' Fenêtre externe qui accueille une liste de valeurs ou une fiche contact dans
''' ToolStripContainer1 et affiche son état dans tsEtatExterne.
''' </summary>
Public Class FExterne

End Class
