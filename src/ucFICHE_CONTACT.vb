Imports FreeGestionCommerciale.Interface_Metier
Imports FreeGestionCommerciale.lib_Interface
Imports FreeGestionCommerciale.Composant


''' <summary>
''' Contact card for the client in nCode_Client. sEtat holds "Consulter", "Nouveau" or "Modifier",
''' and Etats sets the toolbar from it.
''' </summary>
Public Class ucFICHE_CONTACT
    'Création: 13/06/2008

    '** ATTRIBUTS **
    Private _mComposant_Metier As IMetier
    ''' <summary>
    ''' Set only while a list-editor dialog is shown.
    ''' </summary>
    Private oFExterne As FExterne
    Private sEtat As String
    Private sMessageErreur As String



    Private WithEvents oucFICHE_TYPE_CONTACT As FreeGestionCommerciale.ucFICHE_TYPE_CONTACT
    Private WithEvents oucFICHE_GENRE_CONTACT As FreeGestionCommerciale.ucFICHE_GENRE_CONTACT
    Private WithEvents oucFICHE_FONCTION_CONTACT As FreeGestionCommerciale.ucFICHE_FONCTION_CONTACT
    Public Event EtatmiseajourFExterne(ByVal statut As String)

    Private Sub ucFICHE_CONTACT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        'Nouveau
        ajouter_ligne()

        sEtat = "Nouveau"
        Etats()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        'Supprimer
        'Message de confirmation
        Dim sNomContact As String
        Dim sMessage As String

        Try
            ' The outer Trim drops the joining space when a part is empty, e.g. "" and "X" give "
            ' X" then "X".
            sNomContact = Trim(Prenom_contactTextBox.Text) & " " & Trim(Nom_contactTextBox.Text)
            sNomContact = Trim(sNomContact)
            sMessage = String.Format("Désirez-vous supprimer le contact {0} ?", sNomContact)

            ' Only OK deletes; Cancel leaves the row untouched.
            If MessageBox.Show(sMessage, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

                RaiseEvent EtatmiseajourFExterne("Suppression ...")

                Try
                    ' The row is removed and the edit closed before Sauver_contact so the deletion
                    ' is part of the dataset being saved.
                    Me.CONTACTBindingSource.RemoveCurrent()
                    Me.CONTACTBindingSource.EndEdit()
                    _mComposant_Metier.Sauver_contact(Me.GESTION_COMMERCIALEDataSet)

                    'Flag à 'True' pour recharger les datas de l'ucClient
                    brecharger_ucClient = True

                    RaiseEvent EtatmiseajourFExterne("Contact supprimé")
                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.CONTACT.RejectChanges()
                    Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString
                    RaiseEvent EtatmiseajourFExterne("Echec suppression")
                End Try

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click
        'Sauvegarder
        RaiseEvent EtatmiseajourFExterne("Sauvegarde ...")

        If verifier_saisie() = True Then

            Try
                ' EndEdit pushes the pending control values into the row before saving; without it
                ' the last field edited would not reach the dataset.
                ecrire_saisie(Me)
                Me.CONTACTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_contact(Me.GESTION_COMMERCIALEDataSet)
                ' A new contact shows the key that the database gave it (Mono's bindings do not
                ' follow a value set in the row).
                Me.Code_contactLabel1.DataBindings("Text").ReadValue()

                'Flag à 'True' pour recharger les datas de l'ucClient
                brecharger_ucClient = True

                sEtat = "Consulter"
                Etats()
                Me.lblErreur.Text = ""
                RaiseEvent EtatmiseajourFExterne("Contact enregistré avec succés")
            Catch ex As Exception
                Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString
                RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
            End Try
        Else
            ' sMessageErreur holds the lines built by verifier_saisie, one per missing field.
            Me.lblErreur.Text = sMessageErreur
            RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
        End If


    End Sub


    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click

        Try
            'On rejette les modifications
            If sEtat = "Modifier" Then
                ' In Modifier the current row takes back its stored values, even once the entry
                ' has reached it, and its bound controls are refreshed; in Nouveau the added row is
                ' removed.
                CType(Me.CONTACTBindingSource.Current, DataRowView).Row.RejectChanges()
                Me.CONTACTBindingSource.ResetCurrentItem()
            End If
            If sEtat = "Nouveau" Then
                Me.CONTACTBindingSource.RemoveCurrent()
            End If

            Me.lblErreur.Text = ""

        Catch ex As Exception

        End Try

        'Etat du form
        sEtat = "Consulter"
        ' The state returns to Consulter even when the rollback threw.
        Etats()

    End Sub

    ''' <summary>
    ''' One handler for all three combos: closing a drop-down, even without a change, switches to
    ''' Modifier and locks navigation until save or cancel. A new contact stays in Nouveau, so
    ''' Annuler still removes the added row.
    ''' </summary>
    Private Sub Type_contactComboBox_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Type_contactComboBox.DropDownClosed, Genre_contactComboBox.DropDownClosed, Fonction_contactComboBox.DropDownClosed
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

    ''' <summary>
    ''' Any character key in the eleven text boxes switches to Modifier; a new contact stays in
    ''' Nouveau.
    ''' </summary>
    Private Sub Nom_contactTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nom_contactTextBox.KeyPress, Prenom_contactTextBox.KeyPress, Addresse_contactTextBox.KeyPress, Addresse2_contactTextBox.KeyPress, Ville_contactTextBox.KeyPress, Codepostal_contactTextBox.KeyPress, Pays_contactTextBox.KeyPress, Email_contactTextBox.KeyPress, Telephone_contactTextBox.KeyPress, Portable_contactTextBox.KeyPress, Fax_contactTextBox.KeyPress
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Try
            'Ouverture Formulaire Externe
            oFExterne = New FExterne
            oucFICHE_TYPE_CONTACT = New ucFICHE_TYPE_CONTACT
            'flag à False
            brecharger_ucContact = False
            oucFICHE_TYPE_CONTACT.Dock = DockStyle.Fill
            oFExterne.ToolStripContainer1.ContentPanel.Controls.Add(oucFICHE_TYPE_CONTACT)
            ' ShowDialog blocks until the list editor closes; the flag was reset just before, so
            ' only a change made during this dialog triggers the reload below.
            oFExterne.ShowDialog()

            'Recharger
            If brecharger_ucContact = True Then
                ' Reloading brings the edited types, kinds or roles into the combo lists.
                Charger_dataset()
                remplir_controls()
                ' The reload drops the entry in progress and its new row: back to Consulter, or
                ' Annuler would remove the stored contact now current.
                sEtat = "Consulter"
                Etats()
                'Flag à 'False' à nouveau
                brecharger_ucContact = False
            End If

            ' Setting the WithEvents fields to Nothing detaches their handlers, so a closed dialog
            ' no longer feeds EtatMiseajourFSecondaire.
            oucFICHE_TYPE_CONTACT = Nothing
            oFExterne.Dispose()
            oFExterne = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            'Ouverture Formulaire Externe
            oFExterne = New FExterne
            oucFICHE_GENRE_CONTACT = New ucFICHE_GENRE_CONTACT
            'flag à False
            brecharger_ucContact = False
            oucFICHE_GENRE_CONTACT.Dock = DockStyle.Fill
            oFExterne.ToolStripContainer1.ContentPanel.Controls.Add(oucFICHE_GENRE_CONTACT)
            oFExterne.ShowDialog()

            'Recharger
            If brecharger_ucContact = True Then
                Charger_dataset()
                remplir_controls()
                sEtat = "Consulter"
                Etats()
                'Flag à 'False' à nouveau
                brecharger_ucContact = False
            End If

            oucFICHE_GENRE_CONTACT = Nothing
            oFExterne.Dispose()
            oFExterne = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            'Ouverture Formulaire Externe
            oFExterne = New FExterne
            oucFICHE_FONCTION_CONTACT = New ucFICHE_FONCTION_CONTACT
            'flag à False
            brecharger_ucContact = False
            oucFICHE_FONCTION_CONTACT.Dock = DockStyle.Fill
            oFExterne.ToolStripContainer1.ContentPanel.Controls.Add(oucFICHE_FONCTION_CONTACT)
            oFExterne.ShowDialog()

            'Recharger
            If brecharger_ucContact = True Then
                Charger_dataset()
                remplir_controls()
                sEtat = "Consulter"
                Etats()
                'Flag à 'False' à nouveau
                brecharger_ucContact = False
            End If

            oucFICHE_FONCTION_CONTACT = Nothing
            oFExterne.Dispose()
            oFExterne = Nothing

        Catch ex As Exception

        End Try
    End Sub

    '**
    '* Consulter()
    '* Affiche un contact
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub Consulter()
        'Affiche un contact
        'Objet: Afficher un contact
        'Entrée:-
        'Sortie:-
        RaiseEvent EtatmiseajourFExterne("Chargement ...")

        Charger_dataset()
        remplir_controls()
        ' Positioning comes last because Find works on the bindings made by remplir_controls.
        selectionner_ligne()

        'Etat du form
        sEtat = "Consulter"
        Etats()

        RaiseEvent EtatmiseajourFExterne("Prêt")
    End Sub

    '**
    '* nouveau_contact()
    '* Saisir un nouveau contact
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub nouveau_contact()
        'Objet: Saisir un nouveau contact
        'Entrée:-
        'Sortie:-
        RaiseEvent EtatmiseajourFExterne("Chargement ...")

        Charger_dataset()
        remplir_controls()
        ' The new row is added after rebinding so it is created under the CLIENTCONTACT relation
        ' and takes the client's code_client.
        ajouter_ligne()

        'Etat du form
        sEtat = "Nouveau"
        Etats()

        RaiseEvent EtatmiseajourFExterne("Prêt")
    End Sub

    '**
    '* modifier_contact()
    '* Modifier le contact séléctionné
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub modifier_contact()
        'Objet: Modifier un contact
        'Entrée:-
        'Sortie:-
        RaiseEvent EtatmiseajourFExterne("Chargement ...")

        Charger_dataset()
        remplir_controls()
        selectionner_ligne()

        'Etat du form
        sEtat = "Modifier"
        Etats()

        RaiseEvent EtatmiseajourFExterne("Prêt")
    End Sub

    '**
    '* Charger_dataset()
    '* Charge les données de la table
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub Charger_dataset()

        Try
            ' The business component is created only here, so Charger_dataset must have run before
            ' a save or delete calls Sauver_contact.
            If _mComposant_Metier Is Nothing Then
                _mComposant_Metier = New Composant
            End If

            ' This replaces the dataset the designer bound to, so the binding sources keep
            ' pointing at the old one until remplir_controls rebinds them; every caller runs
            ' remplir_controls right after.
            GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_Contacts

        Catch ex As Exception
            ' On failure the previous dataset reference stays in place.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    '**
    '* Remplir_controls()
    '* Remplir les controls du form
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub remplir_controls()
        'Objet: Remplir les datas des controls
        'Entrée:-
        'Sortie:-

        Try
            'Codes
            ' Mono keeps the position while the list under it is replaced; past the end of the
            ' new list it throws there and leaves the old bindings. Start from the first contact.
            Me.CONTACTBindingSource.Position = 0
            Me.CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet.CLIENT
            ' Binding through the CLIENTCONTACT relation shows only the contact rows of the
            ' current filtered client. Mono drops the filter when CONTACTBindingSource is bound
            ' to CLIENTBindingSource, so the filter is set after.
            Me.CONTACTBindingSource.DataSource = CLIENTBindingSource
            Me.CONTACTBindingSource.DataMember = "CLIENTCONTACT"
            ' The filter is built by concatenation, e.g. a code of 42 gives "code_client =42".
            Me.CLIENTBindingSource.Filter = "code_client =" & nCode_Client


            'Listes des valeurs
            'Liste des types de contact
            Me.Type_contactComboBox.DataSource = Me.GESTION_COMMERCIALEDataSet.TYPE_CONTACT
            Me.Type_contactComboBox.DisplayMember = "type_contact"
            'Liste des Genres de contact
            Me.Genre_contactComboBox.DataSource = Me.GESTION_COMMERCIALEDataSet.GENRE_CONTACT
            Me.Genre_contactComboBox.DisplayMember = "genre_contact"
            'Liste des Fonctions de contact
            Me.Fonction_contactComboBox.DataSource = Me.GESTION_COMMERCIALEDataSet.FONCTION_CONTACT
            Me.Fonction_contactComboBox.DisplayMember = "fonction_contact"

        Catch ex As Exception

        End Try
    End Sub

    '**
    '* selectionner_ligne()
    '* Sélectionner une ligne dans dataset
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub selectionner_ligne()
        'Objet: Sélectionner une ligne dans dataset
        'Entrée:-
        'Sortie:-
        Dim nIndex As Integer

        Try
            'Recherche du contact selectionné dans la liste et placement dessus
            nIndex = Me.CONTACTBindingSource.Find("code_contact", nCode_contact)
            If nIndex > -1 Then
                Me.CONTACTBindingSource.Position = nIndex
            Else
                'pas trouvé
            End If

        Catch ex As Exception

        End Try

    End Sub

    '**
    '* ajouter_ligne()
    '* Ajouter une ligne dans dataset
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub ajouter_ligne()
        'Objet: Ajouter une ligne dans dataset
        'Entrée:-
        'Sortie:-

        Try
            'Ajout d'un enregistrement
            nouvelle_ligne(Me.CONTACTBindingSource)

            'Vider les comboBox
            Type_contactComboBox.SelectedIndex = -1
            Genre_contactComboBox.SelectedIndex = -1
            Fonction_contactComboBox.SelectedIndex = -1


        Catch ex As Exception

        End Try

    End Sub

    '**
    '* verifier_saisie()
    '* Contrôler les champs saisies
    '* Entrée: Aucune
    '* Sortie: (Boolean) 
    '**
    Public Function verifier_saisie()
        'Objet: Vérifier les champs saisies
        'Entrée:-
        'Sortie:True si les vérifs sont OK
        '       False si les vérifs sont KO
        Dim bValid As Boolean = True

        ' Reset first so messages from an earlier attempt do not pile up; each failed check adds
        ' one line.
        sMessageErreur = ""
        'Code client
        If Code_clientLabel1.Text = String.Empty Then
            'Le code est obligatoire
            bValid = False
            sMessageErreur = " - Code client obligatoire" & Environment.NewLine
        End If

        'Code contact
        If Code_contactLabel1.Text = String.Empty Then
            'Le code est obligatoire
            bValid = False
            sMessageErreur = sMessageErreur & " - Code contact obligatoire" & Environment.NewLine
        End If

        'Type contact
        If Type_contactComboBox.SelectedIndex = -1 Or Type_contactComboBox.Text = String.Empty Then
            'C'est obligatoire
            bValid = False
            ' A combo counts as missing when nothing is selected or its text is empty.
            sMessageErreur = sMessageErreur & " - Type de contact obligatoire" & Environment.NewLine
        End If
        'Genre contact
        If Genre_contactComboBox.SelectedIndex = -1 Or Genre_contactComboBox.Text = String.Empty Then
            'C'est obligatoire
            bValid = False
            sMessageErreur = sMessageErreur & " - Genre de contact obligatoire" & Environment.NewLine
        End If

        'Fonction contact
        If Fonction_contactComboBox.SelectedIndex = -1 Or Fonction_contactComboBox.Text = String.Empty Then
            'C'est obligatoire
            bValid = False
            sMessageErreur = sMessageErreur & " - Fonction contact obligatoire" & Environment.NewLine
        End If

        'Nom contact
        If Nom_contactTextBox.Text = String.Empty Then
            'C'est obligatoire
            bValid = False
            sMessageErreur = sMessageErreur & " - Nom contact obligatoire" & Environment.NewLine
        End If

        Return bValid
    End Function

    '**
    '* Etats()
    '* Changements des états des formulaires
    '* Entrée: Aucune
    '* Sortie: Aucune
    '**
    Public Sub Etats()
        'Objet: Changement des états des formulaires
        'Entrée:-
        'Sortie:-
        Select Case sEtat
            ' Any other value of sEtat leaves every button as it was.
            Case "Consulter"
                'Etat de consultation tous les navigateurs actifs
                Me.BindingNavigatorMoveFirstItem.Enabled = True
                Me.BindingNavigatorMovePreviousItem.Enabled = True
                Me.BindingNavigatorMoveNextItem.Enabled = True
                Me.BindingNavigatorMoveLastItem.Enabled = True

                Me.ToolStripButton1.Enabled = True
                Me.ToolStripButton2.Enabled = True

                Me.tsSauvegarder.Enabled = False
                Me.tsAnnuler.Enabled = False

            ' Nouveau and Modifier enable the same buttons; they differ only in how tsAnnuler
            ' rolls back.
            Case "Nouveau"
                'Etat de saisie tous les navigateurs inactifs
                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False

                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False

                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True

            Case "Modifier"
                'Etat de modification tous les navigateurs inactifs
                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False

                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False

                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True

        End Select
    End Sub

    Public Sub EtatMiseajourFSecondaire(ByVal statut As String) Handles oucFICHE_TYPE_CONTACT.EtatmiseajourFSecondaire, oucFICHE_GENRE_CONTACT.EtatmiseajourFSecondaire, oucFICHE_FONCTION_CONTACT.EtatmiseajourFSecondaire
        Try
            ' oFExterne is Nothing when no dialog is open; the resulting exception is swallowed
            ' and the status is dropped.
            Me.oFExterne.tsEtatExterne.Text = statut
        Catch ex As Exception

        End Try
    End Sub

End Class
