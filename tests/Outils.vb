Imports Mono.Data.Sqlite

''' <summary>
''' Aides aux tests : bases neuves tirées du schéma livré, réponses aux boîtes modales.
''' </summary>
Public Module Outils

    ''' <summary>
    ''' Crée un fichier SQLite neuf à partir de GESTION_COMMERCIALE.sql et retourne son chemin.
    ''' </summary>
    Public Function NouvelleBase(ByVal sExtension As String) As String
        Dim sChemin As String = IO.Path.Combine(IO.Path.GetTempPath(), "gc_" & Guid.NewGuid.ToString("N") & sExtension)
        Dim sSchema As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GESTION_COMMERCIALE.sql"))
        Using oConnexion As New SqliteConnection("Data Source=" & sChemin)
            oConnexion.Open()
            Using oCommande As New SqliteCommand(sSchema, oConnexion)
                oCommande.ExecuteNonQuery()
            End Using
        End Using
        Return sChemin
    End Function

    ''' <summary>
    ''' Choisit une base Access neuve comme source de données, comme le fait FConnexion.
    ''' </summary>
    Public Function NouvelleBaseAccess() As String
        Dim sChemin As String = NouvelleBase(".mdb")
        FreeGestionCommerciale.My.MySettings.Default.type_source_donnee = "ACCESS"
        FreeGestionCommerciale.My.MySettings.Default.ChaineConnexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sChemin
        Return sChemin
    End Function

    ''' <summary>
    ''' Exécute du SQL sur le fichier SQLite sBase et retourne la première valeur.
    ''' </summary>
    Public Function Requete(ByVal sBase As String, ByVal sSql As String) As Object
        Using oConnexion As New SqliteConnection("Data Source=" & sBase)
            oConnexion.Open()
            Using oCommande As New SqliteCommand(sSql, oConnexion)
                Return oCommande.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Un clic puis une touche dans le contrôle, tels que la fiche les reçoit (MouseDown, KeyDown,
    ''' KeyPress) : l'utilisateur commence une saisie.
    ''' </summary>
    Public Sub Commencer_saisie(ByVal oControle As Control)
        Dim oType As Type = GetType(Control)
        Dim nAcces As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        oType.GetMethod("OnMouseDown", nAcces).Invoke(oControle, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
        oType.GetMethod("OnKeyDown", nAcces).Invoke(oControle, {New KeyEventArgs(Keys.A)})
        oType.GetMethod("OnKeyPress", nAcces).Invoke(oControle, {New KeyPressEventArgs("a"c)})
    End Sub

    ''' <summary>
    ''' Saisie d'un champ lié, puis sortie du champ : la valeur passe dans la ligne.
    ''' </summary>
    Public Sub Saisir(ByVal oControle As Control, ByVal sTexte As String)
        oControle.Text = sTexte
        oControle.DataBindings("Text").WriteValue()
    End Sub

    ''' <summary>
    ''' La prochaine demande de confirmation reçoit OK.
    ''' </summary>
    Public Sub Confirmer()
        Repondre(Of Form)(Sub(frm) CType(frm.AcceptButton, Button).PerformClick(), Function(f) f.Text = "Confirmation")
    End Sub

    ''' <summary>
    ''' Un timer de la boucle de messages cherche la fenêtre T ouverte par ShowDialog et lui
    ''' applique l'action. Le timer est retourné pour l'arrêter quand la fenêtre n'est pas venue.
    ''' </summary>
    Public Function Repondre(Of T As Form)(ByVal action As Action(Of T), Optional ByVal condition As Func(Of T, Boolean) = Nothing) As Timer
        Dim oTimer As New Timer
        oTimer.Interval = 50
        AddHandler oTimer.Tick, Sub()
                                    For Each frm As Form In Application.OpenForms
                                        If TypeOf frm Is T AndAlso frm.Visible AndAlso (condition Is Nothing OrElse condition(CType(frm, T))) Then
                                            oTimer.Stop()
                                            action(CType(frm, T))
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Return oTimer
    End Function

End Module
