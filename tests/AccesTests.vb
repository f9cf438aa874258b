Imports FreeGestionCommerciale

''' <summary>
''' Source de données Access : Composant et AccesPhysique_Access sur une base tirée du schéma.
''' </summary>
<Collection("Fenetres")>
Public Class AccesTests

    ''' <summary>
    ''' Each reload below goes through a new Composant, so the assertions read what reached the
    ''' database rather than what is still held in the first DataSet.
    ''' </summary>
    <Fact>
    Public Sub Client_insere_modifie_puis_supprime()
        NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        Assert.Equal(0, oDonnees.CLIENT.Count)

        Dim oClient = oDonnees.CLIENT.NewCLIENTRow
        oClient.nom_client = "Dupont"
        oClient.code_postal_client = "75001"
        oDonnees.CLIENT.AddCLIENTRow(oClient)
        oComposant.Sauver_client(oDonnees)
        ' La ligne enregistrée reçoit sa clé de la base : elle se modifie sans rechargement.
        oClient.ville_client = "Nantes"
        oComposant.Sauver_client(oDonnees)

        oDonnees = New Composant().Charger_Liste_Clients
        Assert.Equal(1, oDonnees.CLIENT.Count)
        Assert.Equal("Dupont", oDonnees.CLIENT(0).nom_client)
        ' The test never set type_client, so "Facturation" is a default supplied by the data layer
        ' or the schema on insert, and this line pins that default.
        Assert.Equal("Facturation", oDonnees.CLIENT(0).type_client)
        Assert.Equal("75001", oDonnees.CLIENT(0).code_postal_client)
        Assert.Equal("Nantes", oDonnees.CLIENT(0).ville_client)

        ' The edit is made on the reloaded copy, so the update is built from original values that
        ' came from the database.
        oDonnees.CLIENT(0).ville_client = "Paris"
        oComposant.Sauver_client(oDonnees)
        Assert.Equal("Paris", New Composant().Charger_Liste_Clients.CLIENT(0).ville_client)

        oDonnees.CLIENT(0).Delete()
        oComposant.Sauver_client(oDonnees)
        Assert.Equal(0, New Composant().Charger_Liste_Clients.CLIENT.Count)
    End Sub

    ''' <summary>
    ''' Two DataSets are loaded from the same row. Once one of them deletes the row, the other's
    ''' pending update matches no record, and the save must throw DBConcurrencyException instead of
    ''' passing silently.
    ''' </summary>
    <Fact>
    Public Sub Modification_d_un_client_deja_supprime_refusee()
        NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        ' A row with only default values is enough, since the test needs just one record with a
        ' key.
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        oComposant.Sauver_client(oDonnees)

        Dim oAutre As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        oAutre.CLIENT(0).Delete()
        oComposant.Sauver_client(oAutre)

        oDonnees.CLIENT(0).nom_client = "Martin"
        Assert.Throws(Of DBConcurrencyException)(Sub() oComposant.Sauver_client(oDonnees))
    End Sub

    <Fact>
    Public Sub Contact_enregistre_pour_son_client()
        NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        oComposant.Sauver_client(oDonnees)

        oDonnees = oComposant.Charger_Fiche_Contacts
        Dim oContact = oDonnees.CONTACT.NewCONTACTRow
        oContact.code_client = oDonnees.CLIENT(0).code_client
        oContact.nom_contact = "Durand"
        oContact.telephone_contact = "0102030405"
        oDonnees.CONTACT.AddCONTACTRow(oContact)
        oComposant.Sauver_contact(oDonnees)

        oDonnees = oComposant.Charger_Fiche_Clients
        ' GetChildRows follows the DataSet relation named CLIENTCONTACT from the client to its
        ' contacts, and Assert.Single requires exactly one.
        Dim oContacts = oDonnees.CLIENT(0).GetChildRows("CLIENTCONTACT")
        Assert.Single(oContacts)
        Assert.Equal("Durand", oContacts(0)("nom_contact"))
        Assert.Equal("0102030405", oContacts(0)("telephone_contact"))
    End Sub

    ''' <summary>
    ''' The list's only column is the value itself, so renaming a value changes the key that the
    ''' update has to match.
    ''' </summary>
    <Fact>
    Public Sub Valeur_de_liste_renommee_puis_supprimee()
        NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Fiche_genre_contact
        oDonnees.GENRE_CONTACT.AddGENRE_CONTACTRow("Madame")
        oDonnees.GENRE_CONTACT.AddGENRE_CONTACTRow("Monsieur")
        oComposant.Sauver_genre_contact(oDonnees)

        oDonnees = oComposant.Charger_Fiche_genre_contact
        ' The update must locate the row by its original value, 'Madame', and not by the new one.
        oDonnees.GENRE_CONTACT.Select("genre_contact = 'Madame'")(0)("genre_contact") = "Mademoiselle"
        oComposant.Sauver_genre_contact(oDonnees)
        oDonnees = oComposant.Charger_Fiche_genre_contact
        ' An empty filter with a sort on genre_contact returns every row in alphabetical order, so
        ' "Mademoiselle" comes before "Monsieur".
        Assert.Equal({"Mademoiselle", "Monsieur"}, oDonnees.GENRE_CONTACT.Select("", "genre_contact").Select(Function(r) CStr(r(0))))

        oDonnees.GENRE_CONTACT.Select("genre_contact = 'Monsieur'")(0).Delete()
        oComposant.Sauver_genre_contact(oDonnees)
        oDonnees = oComposant.Charger_Fiche_genre_contact
        Assert.Equal(1, oDonnees.GENRE_CONTACT.Count)
        Assert.Equal("Mademoiselle", oDonnees.GENRE_CONTACT(0).genre_contact)
    End Sub

    <Fact>
    Public Sub Base_absente_est_une_erreur()
        Dim sChemin As String = NouvelleBaseAccess()
        ' The file is deleted after it was created, so the load fails on a known path.
        IO.File.Delete(sChemin)
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New Composant().Charger_Liste_Clients)
        ' The error message must name the path that was tried.
        Assert.Contains(sChemin, ex.Message)
        ' The failed load must not leave a new empty database at that path.
        Assert.False(IO.File.Exists(sChemin))
    End Sub

End Class
