Imports FreeGestionCommerciale

''' <summary>
''' Source de données SQL Server : Composant et AccesPhysique_SQL_Server contre le remplaçant.
''' </summary>
<Collection("Fenetres")>
Public Class SqlServerTests
    Implements IClassFixture(Of ServeurSql)

    ''' <summary>
    ''' The ServeurSql fixture starts one server process for the whole class, so each test creates
    ''' its own database to avoid seeing another test's rows.
    ''' </summary>
    Private ReadOnly oServeur As ServeurSql

    Public Sub New(ByVal oServeur As ServeurSql)
        Me.oServeur = oServeur
    End Sub

    ''' <summary>
    ''' Une base neuve choisie comme FConnexion la choisit en mode « Base SQL Server », avec le
    ''' compte SQL Server sa par défaut.
    ''' </summary>
    Private Sub NouvelleBaseSql(Optional ByVal sConnexion As String = "Integrated Security=False;User Id=sa;Password=secret")
        ' The "N" format gives 32 hex digits with no dashes, which makes every catalog name unique
        ' and free of punctuation.
        Dim sNom As String = "GC" & Guid.NewGuid.ToString("N")
        oServeur.NouvelleBase(sNom)
        FreeGestionCommerciale.My.MySettings.Default.type_source_donnee = "SQL"
        ' The Initial Catalog equals the name of the .mdf created just above. sConnexion comes
        ' last so the caller chooses the authentication part.
        FreeGestionCommerciale.My.MySettings.Default.ChaineConnexion = "Data Source=.\SQLEXPRESS;Initial Catalog=" & sNom & ";" & sConnexion
    End Sub

    <Fact>
    Public Sub Client_insere_modifie_puis_supprime()
        NouvelleBaseSql()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        Assert.Equal(0, oDonnees.CLIENT.Count)

        Dim oClient = oDonnees.CLIENT.NewCLIENTRow
        oClient.nom_client = "Dupont"
        oClient.telephone_client = "0102030405"
        oClient.addresse_client = "1 rue de la Paix"
        oDonnees.CLIENT.AddCLIENTRow(oClient)
        ' The first save inserts the row. The second save, after the change to ville_client, must
        ' update that same row; a second insert would make the count at the reload equal 2.
        oComposant.Sauver_client(oDonnees)
        ' La ligne enregistrée reçoit sa clé de la base : elle se modifie sans rechargement.
        oClient.ville_client = "Nantes"
        oComposant.Sauver_client(oDonnees)

        ' The data is reloaded through a new Composant, so the assertions read what the base
        ' stored and not the in-memory dataset.
        oDonnees = New Composant().Charger_Liste_Clients
        Assert.Equal(1, oDonnees.CLIENT.Count)
        Assert.Equal("Dupont", oDonnees.CLIENT(0).nom_client)
        ' "0102030405" comes back without its leading zero, which shows the base stores the
        ' telephone as a number; the last test relies on the same column.
        Assert.Equal("102030405", oDonnees.CLIENT(0).telephone_client)
        Assert.Equal("1 rue de la Paix", oDonnees.CLIENT(0).addresse_client)
        Assert.Equal("Nantes", oDonnees.CLIENT(0).ville_client)

        oDonnees.CLIENT(0).ville_client = "Paris"
        oComposant.Sauver_client(oDonnees)
        Assert.Equal("Paris", New Composant().Charger_Liste_Clients.CLIENT(0).ville_client)

        ' Delete only marks the row as deleted; the following Sauver_client sends the removal to
        ' the base.
        oDonnees.CLIENT(0).Delete()
        oComposant.Sauver_client(oDonnees)
        Assert.Equal(0, New Composant().Charger_Liste_Clients.CLIENT.Count)
    End Sub

    <Fact>
    Public Sub Contact_enregistre_pour_son_client()
        NouvelleBaseSql()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        ' The client is saved first so that it has a code_client that the contact can reference.
        oComposant.Sauver_client(oDonnees)

        ' The contact dataset also holds the CLIENT rows, which is where the saved client's key is
        ' read.
        oDonnees = oComposant.Charger_Fiche_Contacts
        Dim oContact = oDonnees.CONTACT.NewCONTACTRow
        oContact.code_client = oDonnees.CLIENT(0).code_client
        oContact.nom_contact = "Durand"
        oDonnees.CONTACT.AddCONTACTRow(oContact)
        oComposant.Sauver_contact(oDonnees)

        oDonnees = oComposant.Charger_Fiche_Clients
        ' The children are found through the CLIENTCONTACT relation of the client dataset.
        ' Assert.Single requires exactly one contact.
        Dim oContacts = oDonnees.CLIENT(0).GetChildRows("CLIENTCONTACT")
        Assert.Single(oContacts)
        Assert.Equal("Durand", oContacts(0)("nom_contact"))
    End Sub

    <Fact>
    Public Sub Valeur_de_liste_renommee()
        NouvelleBaseSql()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Fiche_type_client
        oDonnees.TYPE_CLIENT.AddTYPE_CLIENTRow("Facturation")
        oComposant.Sauver_type_client(oDonnees)

        oDonnees = oComposant.Charger_Fiche_type_client
        oDonnees.TYPE_CLIENT(0).type_client = "Livraison"
        ' The count of 1 after reloading shows that the rename updated the existing row instead of
        ' adding one.
        oComposant.Sauver_type_client(oDonnees)
        oDonnees = oComposant.Charger_Fiche_type_client
        Assert.Equal(1, oDonnees.TYPE_CLIENT.Count)
        Assert.Equal("Livraison", oDonnees.TYPE_CLIENT(0).type_client)
    End Sub

    <Fact>
    Public Sub Fichier_attache_avec_un_compte_SQL_Server()
        Dim sFichier As String = oServeur.NouvelleBase("Fichier" & Guid.NewGuid.ToString("N"))
        ' Emptying the source type lets the assertion after the dialog prove that validation
        ' itself set it.
        FreeGestionCommerciale.My.MySettings.Default.type_source_donnee = ""
        ' Fichier > Modifier la connexion : « Fichier SQL Server », compte SQL Server, Valider.
        Using oDialogue As New FConnexion
            oDialogue.Show()
            oDialogue.ComboBox1.SelectedIndex = 1
            CType(oDialogue.Controls.Find("rbSQLServerAuthenticationSQL_Fichier", True)(0), RadioButton).Checked = True
            oDialogue.TxtCheminSQL_Fichier.Text = sFichier
            oDialogue.Controls.Find("txtNom_utilisateurSQL_Fichier", True)(0).Text = "sa"
            oDialogue.Controls.Find("txtMot_passeSQL_Fichier", True)(0).Text = "secret"
            ' A message box raised during validation is closed so the click cannot block. The
            ' timer is stopped afterwards because on success no box opens.
            Dim oErreur As Timer = Outils.Repondre(Of Form)(Sub(frm) frm.Close(), Function(f) f.GetType().Name = "MessageBoxForm")
            oDialogue.btnValider.PerformClick()
            oErreur.Stop()
        End Using
        Assert.Equal("SQL", FreeGestionCommerciale.My.MySettings.Default.type_source_donnee)
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        oComposant.Sauver_client(oDonnees)
        Assert.Equal(1, New Composant().Charger_Liste_Clients.CLIENT.Count)
    End Sub

    <Fact>
    Public Sub Connexion_Windows_par_Kerberos()
        ' The script's exported variables are copied into this process's environment before the
        ' Integrated Security connection is opened.
        oServeur.DemarrerRoyaume()
        NouvelleBaseSql("Integrated Security=True;")
        Assert.Equal(0, New Composant().Charger_Liste_Clients.CLIENT.Count)
    End Sub

    <Fact>
    Public Sub Base_inconnue_refusee()
        ' No file named Absente exists in the server folder, so opening the connection must fail
        ' with the server's error text.
        FreeGestionCommerciale.My.MySettings.Default.type_source_donnee = "SQL"
        FreeGestionCommerciale.My.MySettings.Default.ChaineConnexion = "Data Source=.\SQLEXPRESS;Initial Catalog=Absente;Integrated Security=False;User Id=sa;Password=secret"
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New Composant().Charger_Liste_Clients)
        Assert.Contains("Cannot open database ""Absente""", ex.Message)
    End Sub

    <Fact>
    Public Sub Telephone_non_numerique_refuse()
        NouvelleBaseSql()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        Dim oClient = oDonnees.CLIENT.NewCLIENTRow
        ' The spaces make the value non-numeric, so the save throws, and the reload confirms that
        ' no client was stored.
        oClient.telephone_client = "01 02 03"
        oDonnees.CLIENT.AddCLIENTRow(oClient)
        Assert.ThrowsAny(Of Exception)(Function() oComposant.Sauver_client(oDonnees))
        Assert.Equal(0, New Composant().Charger_Liste_Clients.CLIENT.Count)
    End Sub

End Class
