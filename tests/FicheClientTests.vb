Imports FreeGestionCommerciale

''' <summary>
''' Fiche client dans MainForm, sur une base Access neuve.
''' </summary>
<Collection("Fenetres")>
Public Class FicheClientTests
    Implements IDisposable

    ''' <summary>
    ''' This is the database built for this test instance; Executer sends SQL straight to it,
    ''' bypassing the form.
    ''' </summary>
    Private ReadOnly sBase As String
    Private ReadOnly oMainForm As MainForm

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a new database, two
    ''' values in each client list and the two clients Dupont and Martin.
    ''' </summary>
    Public Sub New()
        sBase = NouvelleBaseAccess()
        ' The clients receive codes in insertion order, Dupont 1 and Martin 2. Later tests rely on
        ' this through WHERE code_client = 1 and through the 3 shown for a new client.
        Executer("INSERT INTO TYPE_CLIENT VALUES ('Facturation'); INSERT INTO TYPE_CLIENT VALUES ('Livraison');" &
                 "INSERT INTO CATEGORIE_CLIENT VALUES ('Entreprise'); INSERT INTO CATEGORIE_CLIENT VALUES ('Particulier');" &
                 "INSERT INTO CLIENT (nom_client, type_client, categorie_client, ville_client) VALUES ('Dupont', 'Facturation', 'Entreprise', 'Paris');" &
                 "INSERT INTO CLIENT (nom_client, type_client, categorie_client, ville_client) VALUES ('Martin', 'Livraison', 'Particulier', 'Lyon');")
        ' This is the same default MainForm instance the program uses, and Dispose closes it at
        ' the end of each test.
        oMainForm = FreeGestionCommerciale.My.MyProject.Forms.MainForm
        oMainForm.Show()
        ' DoEvents lets the Load handlers and layout finish before any button is clicked.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oMainForm.Close()
        ' DoEvents lets the pending close messages run, so the next test does not find this window
        ' half closed.
        Application.DoEvents()
    End Sub

    Private Function Executer(ByVal sSql As String) As Object
        Return Requete(sBase, sSql)
    End Function

    ''' <summary>
    ''' Les champs obligatoires d'un contact : type, genre, fonction et nom.
    ''' </summary>
    Private Sub Saisir_contact(ByVal oContact As ucFICHE_CONTACT, ByVal sNom As String)
        Saisir(oContact.Type_contactComboBox, "Commercial")
        Saisir(oContact.Genre_contactComboBox, "Madame")
        Saisir(oContact.Fonction_contactComboBox, "Directrice")
        Saisir(oContact.Nom_contactTextBox, sNom)
    End Sub

    Private ReadOnly Property Fiche As ucFICHE_CLIENT
        Get
            ' Single throws when there are zero or several client forms, so every use of this
            ' property also checks that the panel holds exactly one.
            Return oMainForm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_CLIENT).Single
        End Get
    End Property

    Private ReadOnly Property Liste As ucLISTE_CLIENT
        Get
            Return oMainForm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucLISTE_CLIENT).Single
        End Get
    End Property

    ''' <summary>
    ''' Martin, in row 1, is opened from the list, and the form then steps back to Dupont. When the
    ''' list is shown again, its current row must follow the position reached in the form.
    ''' </summary>
    <Fact>
    Public Sub Fiche_ouverte_sur_le_client_choisi_dans_la_liste()
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        Assert.True(Fiche.Visible)
        Assert.Equal("Martin", Fiche.Nom_clientTextBox.Text)
        Assert.Equal("Livraison", Fiche.Type_clientComboBox.Text)

        Fiche.BindingNavigatorMovePreviousItem.PerformClick()
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Assert.Equal("Dupont", CType(Liste.CLIENTBindingSource.Current, DataRowView)("nom_client"))
    End Sub

    <Fact>
    Public Sub Nouveau_client_enregistre()
        oMainForm.NouveauClientToolStripMenuItem1.PerformClick()
        Saisir(Fiche.Nom_clientTextBox, "Bernard")
        Saisir(Fiche.Code_postal_clientTextBox, "44000")
        Saisir(Fiche.Ville_clientTextBox, "Nantes")
        Saisir(Fiche.Type_clientComboBox, "Livraison")
        Fiche.tsSauvegarder.PerformClick()
        Assert.Equal("Nantes", Executer("SELECT ville_client FROM CLIENT WHERE nom_client = 'Bernard'"))
        ' The value comes back as the Long 44000, so the text typed into the form is stored in a
        ' numeric column.
        Assert.Equal(44000L, Executer("SELECT code_postal_client FROM CLIENT WHERE nom_client = 'Bernard'"))
        Assert.Equal("Livraison", Executer("SELECT type_client FROM CLIENT WHERE nom_client = 'Bernard'"))
        ' Code 3 follows Dupont (1) and Martin (2). The label shows the key the database assigned
        ' on save, without any reload.
        Assert.Equal("3", Fiche.Code_clientLabel1.Text)

        ' Un second client sans code postal : la zone, vide, est quittée sans saisie.
        Fiche.ToolStripButton1.PerformClick()
        Saisir(Fiche.Nom_clientTextBox, "Petit")
        Saisir(Fiche.Code_postal_clientTextBox, "")
        Fiche.tsSauvegarder.PerformClick()
        Assert.Equal(DBNull.Value, Executer("SELECT code_postal_client FROM CLIENT WHERE nom_client = 'Petit'"))
    End Sub

    <Fact>
    Public Sub Modification_enregistree()
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(0).Cells(0)
        Liste.Button2.PerformClick()
        Assert.False(Fiche.ToolStripButton1.Enabled)
        Saisir(Fiche.Ville_clientTextBox, "Marseille")
        Fiche.tsSauvegarder.PerformClick()
        Assert.Equal("Marseille", Executer("SELECT ville_client FROM CLIENT WHERE code_client = 1"))
        Assert.True(Fiche.ToolStripButton1.Enabled)
    End Sub

    <Fact>
    Public Sub Suppression_confirmee()
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        ' Confirmer is set up before the click, because the deletion asks for confirmation during
        ' that click.
        Outils.Confirmer()
        Fiche.ToolStripButton2.PerformClick()
        ' Only Dupont is left, which shows that the deleted row was Martin, the current client.
        Assert.Equal("Dupont", Executer("SELECT group_concat(nom_client) FROM CLIENT"))
    End Sub

    <Fact>
    Public Sub Contacts_du_premier_client_d_une_base_vide()
        ' Le contact attend le client 1, que la base vide donnera au premier client enregistré.
        Executer("DELETE FROM CLIENT; INSERT INTO CONTACT (code_client, nom_contact) VALUES (1, 'Durand');")
        ' After the first client is saved, the contact grid must be refreshed so that Durand,
        ' waiting on code 1, appears.
        oMainForm.NouveauClientToolStripMenuItem1.PerformClick()
        Saisir(Fiche.Nom_clientTextBox, "Bernard")
        Fiche.tsSauvegarder.PerformClick()
        Assert.Equal("nom contact", Fiche.CONTACTDataGridView.Columns(5).HeaderText)
        Assert.Equal("Durand", Fiche.CONTACTDataGridView.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub Client_suivant_avec_moins_de_contacts()
        ' Dupont has two contacts and Martin has one.
        Executer("INSERT INTO CONTACT (code_client, nom_contact) VALUES (1, 'Durand'), (1, 'Petit'), (2, 'Leroy');")
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(0).Cells(0)
        Liste.btnLister.PerformClick()
        ' Contact row 1 exists only for Dupont. After the move to Martin, the contact position
        ' must fall back onto Leroy instead of pointing past the end of the list.
        Fiche.CONTACTDataGridView.CurrentCell = Fiche.CONTACTDataGridView.Rows(1).Cells(0)
        Fiche.BindingNavigatorMoveNextItem.PerformClick()
        Assert.Equal("Martin", Fiche.Nom_clientTextBox.Text)
        Assert.Equal("Leroy", CType(Fiche.CONTACTBindingSource.Current, DataRowView)("nom_contact"))
    End Sub

    <Fact>
    Public Sub Fiche_rechargee_apres_suppression_ailleurs()
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        ' Martin is deleted directly in the database while his form is open.
        Executer("DELETE FROM CLIENT WHERE code_client = 2")
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(0).Cells(0)
        Liste.Button2.PerformClick()
        Assert.Equal("Dupont", Fiche.Nom_clientTextBox.Text)
        Saisir(Fiche.Ville_clientTextBox, "Marseille")
        Fiche.tsSauvegarder.PerformClick()
        Assert.Equal("Marseille", Executer("SELECT ville_client FROM CLIENT WHERE code_client = 1"))
    End Sub

    <Fact>
    Public Sub Nom_obligatoire()
        oMainForm.NouveauClientToolStripMenuItem1.PerformClick()
        Saisir(Fiche.Ville_clientTextBox, "Nantes")
        Fiche.tsSauvegarder.PerformClick()
        ' The text is exact, including the leading " - " and the final newline, so any change to
        ' the message format breaks this assertion.
        Assert.Equal(" - Nom client obligatoire" & Environment.NewLine, Fiche.lblErreur.Text)
        ' The rejected save writes nothing, so only the two seeded clients remain.
        Assert.Equal(2L, Executer("SELECT count(*) FROM CLIENT"))
        Fiche.tsAnnuler.PerformClick()
        ' Cancelling drops the unsaved new row, which brings the binding back to the two clients.
        Assert.Equal(2, Fiche.CLIENTBindingSource.Count)
    End Sub

    <Fact>
    Public Sub Contact_ajoute_depuis_la_fiche()
        ' These are the values that Saisir_contact picks.
        Executer("INSERT INTO TYPE_CONTACT VALUES ('Commercial'); INSERT INTO GENRE_CONTACT VALUES ('Madame'); INSERT INTO FONCTION_CONTACT VALUES ('Directrice');")
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        ' The handler is registered before the click that opens the contact window and runs while
        ' that window is open. The assertions after the click run only once frm.Close has been
        ' called.
        Outils.Repondre(Of FExterne)(Sub(frm)
                                         Dim oContact = frm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_CONTACT).Single
                                         Saisir_contact(oContact, "Durand")
                                         ' Durand is saved for Martin, code 2, who is the client
                                         ' open in the form.
                                         oContact.tsSauvegarder.PerformClick()
                                         ' Le contact enregistré se modifie aussitôt ; une modification
                                         ' annulée, ou un nouveau contact annulé, ne s'enregistre pas.
                                         Commencer_saisie(oContact.Prenom_contactTextBox)
                                         Saisir(oContact.Prenom_contactTextBox, "Anne")
                                         oContact.tsSauvegarder.PerformClick()
                                         Commencer_saisie(oContact.Nom_contactTextBox)
                                         Saisir(oContact.Nom_contactTextBox, "Dubois")
                                         ' The change to Dubois is cancelled, so the saved name
                                         ' stays Durand.
                                         oContact.tsAnnuler.PerformClick()
                                         oContact.ToolStripButton1.PerformClick()
                                         Commencer_saisie(oContact.Nom_contactTextBox)
                                         Saisir_contact(oContact, "Petit")
                                         ' The new contact Petit is cancelled and never reaches
                                         ' the database.
                                         oContact.tsAnnuler.PerformClick()
                                         oContact.ToolStripButton1.PerformClick()
                                         Saisir_contact(oContact, "Blanc")
                                         oContact.tsSauvegarder.PerformClick()
                                         frm.Close()
                                     End Sub)
        Fiche.btnNouveauContact.PerformClick()
        Assert.Equal(2L, Executer("SELECT code_client FROM CONTACT WHERE nom_contact = 'Durand'"))
        ' When prenom_contact is NULL, prenom_contact || ' ' is also NULL, so ifnull turns it into
        ' '' and Blanc appears with no leading space. Ordering by code_contact fixes the order of
        ' the list.
        Assert.Equal("Anne Durand,Blanc", Executer("SELECT group_concat(ifnull(prenom_contact || ' ', '') || nom_contact) FROM (SELECT * FROM CONTACT ORDER BY code_contact)"))
        ' The client form lists the two saved contacts once the contact window has closed, and the
        ' cancelled ones are absent.
        Assert.Equal(2, Fiche.CONTACTBindingSource.Count)
    End Sub

    <Fact>
    Public Sub Genre_ajoute_depuis_la_fiche_contact_puis_contact_enregistre()
        Executer("INSERT INTO TYPE_CONTACT VALUES ('Commercial'); INSERT INTO FONCTION_CONTACT VALUES ('Directrice');")
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        ' There are two nested handlers. The inner one waits for a second FExterne, told apart by
        ' f IsNot frm, which Button1 of the contact form opens to edit genres.
        Outils.Repondre(Of FExterne)(Sub(frm)
                                         Dim oContact = frm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_CONTACT).Single
                                         Outils.Repondre(Of FExterne)(Sub(frmGenre)
                                                                          Dim oGenre = frmGenre.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_GENRE_CONTACT).Single
                                                                          oGenre.ToolStripButton1.PerformClick()
                                                                          Saisir(oGenre.Genre_contactTextBox, "Madame")
                                                                          oGenre.tsSauvegarder.PerformClick()
                                                                          frmGenre.Close()
                                                                      End Sub, Function(f) f IsNot frm)
                                         oContact.Button1.PerformClick()
                                         ' Once the genre window closes, the combo is reloaded and
                                         ' holds the single value that was just added.
                                         Assert.Equal(1, oContact.Genre_contactComboBox.Items.Count)
                                         ' Après le rechargement, un nouveau contact reçoit le client de la fiche.
                                         oContact.tsAnnuler.PerformClick()
                                         oContact.ToolStripButton1.PerformClick()
                                         Saisir_contact(oContact, "Blanc")
                                         oContact.tsSauvegarder.PerformClick()
                                         frm.Close()
                                     End Sub)
        Fiche.btnNouveauContact.PerformClick()
        Assert.Equal("Madame", Executer("SELECT genre_contact FROM GENRE_CONTACT"))
        Assert.Equal(2L, Executer("SELECT code_client FROM CONTACT WHERE nom_contact = 'Blanc'"))
    End Sub

    <Fact>
    Public Sub Fiche_contact_rechargee_sur_les_contacts_du_client()
        Executer("INSERT INTO CONTACT (code_client, nom_contact) VALUES (2, 'Durand');")
        ' These values are filled inside the handler and checked after the click returns.
        Dim sNom As String = Nothing
        Dim nContacts As Integer
        oMainForm.ListeDesClientsToolStripMenuItem1.PerformClick()
        Liste.CLIENTDataGridView.CurrentCell = Liste.CLIENTDataGridView.Rows(1).Cells(0)
        Liste.btnLister.PerformClick()
        Outils.Repondre(Of FExterne)(Sub(frm)
                                         Dim oContact = frm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_CONTACT).Single
                                         Outils.Repondre(Of FExterne)(Sub(frmType)
                                                                          Dim oType = frmType.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_TYPE_CONTACT).Single
                                                                          oType.ToolStripButton1.PerformClick()
                                                                          Saisir(oType.Type_contactTextBox, "Technique")
                                                                          oType.tsSauvegarder.PerformClick()
                                                                          frmType.Close()
                                                                      End Sub, Function(f) f IsNot frm)
                                         ' Le nouveau contact, non enregistré, disparaît au rechargement.
                                         oContact.Button5.PerformClick()
                                         sNom = oContact.Nom_contactTextBox.Text
                                         oContact.tsAnnuler.PerformClick()
                                         nContacts = oContact.CONTACTBindingSource.Count
                                         frm.Close()
                                     End Sub)
        Fiche.btnNouveauContact.PerformClick()
        Assert.Equal("Durand", sNom)
        Assert.Equal(1, nContacts)
    End Sub

    ''' <summary>
    ''' Two values are added from the client form. Afterwards the form must hold four types: the two
    ''' seeded values plus Export and Import.
    ''' </summary>
    <Fact>
    Public Sub Type_client_ajoute_depuis_la_fiche()
        Dim nValeurs, nLignes As Integer
        oMainForm.ConsulterLesFichesClientsToolStripMenuItem.PerformClick()
        Outils.Repondre(Of FExterne)(Sub(frm)
                                         Dim oType = frm.ToolStripContainer1.ContentPanel.Controls.OfType(Of ucFICHE_TYPE_CLIENT).Single
                                         oType.ToolStripButton1.PerformClick()
                                         Saisir(oType.Type_clientTextBox, "Export")
                                         oType.tsSauvegarder.PerformClick()
                                         oType.ToolStripButton1.PerformClick()
                                         Saisir(oType.Type_clientTextBox, "Import")
                                         oType.tsSauvegarder.PerformClick()
                                         nValeurs = oType.TYPE_CLIENTBindingSource.Count
                                         nLignes = oType.TYPE_CLIENTDataGridView.Rows.Count
                                         frm.Close()
                                     End Sub)
        Fiche.Button5.PerformClick()
        Assert.Equal(4, Fiche.GESTION_COMMERCIALEDataSet.TYPE_CLIENT.Count)
        ' The grid must show exactly the bound values, with no extra row.
        Assert.Equal(nValeurs, nLignes)
        ' Export is stored only once, even though a second add and save happened after it.
        Assert.Equal(1L, Executer("SELECT count(*) FROM TYPE_CLIENT WHERE type_client = 'Export'"))
    End Sub

End Class
