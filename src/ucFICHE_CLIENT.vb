''' <summary>
''' Fiche du client nCode_Client et de ses contacts. sEtat holds "Consulter", "Nouveau" or
''' "Modifier", and Etats sets the toolbar from it.
''' </summary>
Public Class ucFICHE_CLIENT

    '** ATTRIBUTS **
    Private _mComposant_Metier As IMetier
    ''' <summary>
    ''' Set only while a list editor or a contact card is shown.
    ''' </summary>
    Private oFExterne As FExterne
    Private sEtat As String
    Private sMessageErreur As String

    Private WithEvents oucFICHE_TYPE_CLIENT As FreeGestionCommerciale.ucFICHE_TYPE_CLIENT
    Private WithEvents oucFICHE_CATEGORIE_CLIENT As FreeGestionCommerciale.ucFICHE_CATEGORIE_CLIENT
    Private WithEvents oucFICHE_CONTACT As FreeGestionCommerciale.ucFICHE_CONTACT
    Public Event EtatmiseajourMainForm(ByVal statut As String)

    Private Sub ucFICHE_CLIENT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Mono writes a box into the row whenever it loses focus, typed in or not (.NET writes only
        ' a changed box), so a new client took "" for the fields that the SQL binds as integers:
        ' an empty box writes DBNull there, as an untouched field stays on .NET.
        For Each oZone As TextBox In {Code_postal_clientTextBox, Telephone_clientTextBox, Portable_clientTextBox, Fax_clientTextBox}
            AddHandler oZone.DataBindings("Text").Parse, Sub(oLiaison, eValeur) If eValeur.Value.Equals("") Then eValeur.Value = DBNull.Value
        Next
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        'Nouveau
        ajouter_ligne()

        sEtat = "Nouveau"
        Etats()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        'Supprimer
        Dim sMessage As String

        Try
            sMessage = String.Format("Désirez-vous supprimer le client {0} ?", Trim(Nom_clientTextBox.Text))

            If MessageBox.Show(sMessage, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

                RaiseEvent EtatmiseajourMainForm("Suppression ...")

                Try
                    Me.CLIENTBindingSource.RemoveCurrent()
                    Me.CLIENTBindingSource.EndEdit()
                    _mComposant_Metier.Sauver_client(Me.GESTION_COMMERCIALEDataSet)

                    RaiseEvent EtatmiseajourMainForm("Client supprimé")
                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.CLIENT.RejectChanges()
                    Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString
                    RaiseEvent EtatmiseajourMainForm("Echec suppression")
                End Try

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click
        'Sauvegarder
        RaiseEvent EtatmiseajourMainForm("Sauvegarde ...")

        If verifier_saisie() = True Then

            Try
                ecrire_saisie(Me)
                ' The lists are written as shown: Mono shows their first value for one they lack.
                Me.Type_clientComboBox.DataBindings("Text").WriteValue()
                Me.Categorie_clientComboBox.DataBindings("Text").WriteValue()
                Me.CLIENTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_client(Me.GESTION_COMMERCIALEDataSet)

                ' A new client holds the code that the database gave it: reload and go back to it.
                nCode_Client = Me.CLIENTBindingSource.Current("code_client")
                recharger()

                Me.lblErreur.Text = ""
                RaiseEvent EtatmiseajourMainForm("Client enregistré avec succés")
            Catch ex As Exception
                Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString
                RaiseEvent EtatmiseajourMainForm("Echec enregistrement")
            End Try
        Else
            Me.lblErreur.Text = sMessageErreur
            RaiseEvent EtatmiseajourMainForm("Echec enregistrement")
        End If

    End Sub

    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click

        Try
            'On rejette les modifications
            If sEtat = "Modifier" Then
                ' The row takes back its stored values, even once the entry has reached it.
                CType(Me.CLIENTBindingSource.Current, DataRowView).Row.RejectChanges()
                Me.CLIENTBindingSource.ResetCurrentItem()
            End If
            If sEtat = "Nouveau" Then
                Me.CLIENTBindingSource.RemoveCurrent()
            End If

            Me.lblErreur.Text = ""

        Catch ex As Exception

        End Try

        'Etat du form
        sEtat = "Consulter"
        Etats()

    End Sub

    Private Sub Type_clientComboBox_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Type_clientComboBox.DropDownClosed, Categorie_clientComboBox.DropDownClosed
        ' A new client stays in Nouveau so that Annuler removes the added row.
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

    Private Sub CLIENTBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CLIENTBindingSource.CurrentChanged
        ' Before the grid takes the contacts of another client (Mono keeps the position, see
        ' remplir_controls).
        Me.CONTACTBindingSource.Position = 0
    End Sub

    Private Sub Nom_clientTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nom_clientTextBox.KeyPress, Addresse_clientTextBox.KeyPress, Code_postal_clientTextBox.KeyPress, Ville_clientTextBox.KeyPress, Telephone_clientTextBox.KeyPress, Portable_clientTextBox.KeyPress, Fax_clientTextBox.KeyPress, Site_web_clientTextBox.KeyPress
        ' A new client stays in Nouveau so that Annuler removes the added row.
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            oucFICHE_TYPE_CLIENT = New ucFICHE_TYPE_CLIENT
            ouvrir_FExterne(oucFICHE_TYPE_CLIENT)
            oucFICHE_TYPE_CLIENT = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            oucFICHE_CATEGORIE_CLIENT = New ucFICHE_CATEGORIE_CLIENT
            ouvrir_FExterne(oucFICHE_CATEGORIE_CLIENT)
            oucFICHE_CATEGORIE_CLIENT = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnConsulterContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsulterContact.Click, btnModifierContact.Click, btnNouveauContact.Click
        Try
            'Client et contact sélectionnés
            nCode_Client = Me.CLIENTBindingSource.Current("code_client")
            If sender IsNot btnNouveauContact Then
                ' With no contact selected Current is Nothing and the click ends here.
                nCode_contact = Me.CONTACTBindingSource.Current("code_contact")
            End If

            oucFICHE_CONTACT = New ucFICHE_CONTACT
            ouvrir_FExterne(oucFICHE_CONTACT, Sub()
                                                  If sender Is btnConsulterContact Then oucFICHE_CONTACT.Consulter()
                                                  If sender Is btnModifierContact Then oucFICHE_CONTACT.modifier_contact()
                                                  If sender Is btnNouveauContact Then oucFICHE_CONTACT.nouveau_contact()
                                              End Sub)
            oucFICHE_CONTACT = Nothing
        Catch ex As Exception

        End Try
    End Sub

    '**
    '* ouvrir_FExterne()
    '* Ouvre une liste de valeurs ou une fiche contact dans le formulaire externe, puis recharge
    '* la fiche si elle a enregistré quelque chose
    '* Entrée: le contrôle à afficher, et ce qu'il faut lui faire avant l'affichage
    '**
    Private Sub ouvrir_FExterne(ByVal oControle As UserControl, Optional ByVal oPreparer As Action = Nothing)
        'Ouverture Formulaire Externe
        oFExterne = New FExterne
        'flag à False
        brecharger_ucClient = False
        oControle.Dock = DockStyle.Fill
        oFExterne.ToolStripContainer1.ContentPanel.Controls.Add(oControle)
        ' The contact card loads before it is shown, with oFExterne already set for its status.
        If oPreparer IsNot Nothing Then oPreparer()
        oFExterne.ShowDialog()

        'Recharger
        If brecharger_ucClient = True Then
            recharger()
        End If

        oFExterne.Dispose()
        oFExterne = Nothing
    End Sub

    '**
    '* Consulter_Fiche_client()
    '* Affiche le client nCode_Client
    '**
    Public Sub Consulter_Fiche_client()
        ouvrir_fiche("Consulter")
    End Sub

    '**
    '* Modifier_Fiche_client()
    '* Modifier le client nCode_Client
    '**
    Public Sub Modifier_Fiche_client()
        ouvrir_fiche("Modifier")
    End Sub

    '**
    '* Nouveau_Fiche_client()
    '* Saisir un nouveau client
    '**
    Public Sub Nouveau_Fiche_client()
        ouvrir_fiche("Nouveau")
    End Sub

    '**
    '* ouvrir_fiche()
    '* Charge les données, se place sur nCode_Client ou sur un nouveau client, et prend l'état
    '* Entrée: l'état "Consulter", "Modifier" ou "Nouveau"
    '**
    Private Sub ouvrir_fiche(ByVal sNouvelEtat As String)
        RaiseEvent EtatmiseajourMainForm("Chargement ...")

        Charger_dataset()
        remplir_controls()
        If sNouvelEtat = "Nouveau" Then
            ajouter_ligne()
        Else
            selectionner_ligne()
        End If

        'Etat du form
        sEtat = sNouvelEtat
        Etats()

        RaiseEvent EtatmiseajourMainForm("Prêt")
    End Sub

    '**
    '* recharger()
    '* Recharge les données et revient sur le client nCode_Client
    '**
    Public Sub recharger()
        Charger_dataset()
        remplir_controls()
        selectionner_ligne()
        'Flag à 'False' à nouveau
        brecharger_ucClient = False
        ' The reload drops any pending entry.
        sEtat = "Consulter"
        Etats()
    End Sub

    '**
    '* Charger_dataset()
    '* Charge les clients, leurs contacts, les types et les catégories
    '**
    Public Sub Charger_dataset()

        Try
            If _mComposant_Metier Is Nothing Then
                _mComposant_Metier = New Composant
            End If

            GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_Clients

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    '**
    '* remplir_controls()
    '* Lie les controls au dataset chargé
    '**
    Public Sub remplir_controls()

        Try
            'Listes des valeurs
            Me.Type_clientComboBox.DataSource = Me.GESTION_COMMERCIALEDataSet.TYPE_CLIENT
            Me.Type_clientComboBox.DisplayMember = "type_client"
            Me.Categorie_clientComboBox.DataSource = Me.GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENT
            Me.Categorie_clientComboBox.DisplayMember = "categorie_client"

            'Client et ses contacts par la relation CLIENTCONTACT
            ' Mono keeps a position while the list under it is replaced and reads the row there
            ' before the new list is reset: past the new list's end it throws and leaves the old
            ' bindings. The clients start again from the first, and the grid is bound again once
            ' its list is in place (Mono matches its columns to the fields only when it is bound).
            Me.CONTACTDataGridView.DataSource = Nothing
            Me.CLIENTBindingSource.Position = 0
            Me.CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
            Me.CLIENTBindingSource.DataMember = "CLIENT"
            Me.CONTACTBindingSource.DataSource = Me.CLIENTBindingSource
            Me.CONTACTBindingSource.DataMember = "CLIENTCONTACT"
            ' Mono makes the grid's columns from the properties of the list itself when the
            ' relation is empty, and keeps them: the grid gets the contact fields once.
            If Me.CONTACTDataGridView.AutoGenerateColumns Then
                Me.CONTACTDataGridView.AutoGenerateColumns = False
                For Each oColonne As DataColumn In Me.GESTION_COMMERCIALEDataSet.CONTACT.Columns
                    Me.CONTACTDataGridView.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = oColonne.ColumnName, .HeaderText = oColonne.ColumnName.Replace("_", " ")})
                Next
            End If
            Me.CONTACTDataGridView.DataSource = Me.CONTACTBindingSource

        Catch ex As Exception

        End Try
    End Sub

    '**
    '* selectionner_ligne()
    '* Placement sur le client nCode_Client
    '**
    Public Sub selectionner_ligne()
        Dim nIndex As Integer

        Try
            nIndex = Me.CLIENTBindingSource.Find("code_client", nCode_Client)
            If nIndex > -1 Then
                Me.CLIENTBindingSource.Position = nIndex
            End If

        Catch ex As Exception

        End Try

    End Sub

    '**
    '* ajouter_ligne()
    '* Ajouter un client dans le dataset
    '**
    Public Sub ajouter_ligne()
        Try
            nouvelle_ligne(Me.CLIENTBindingSource)
        Catch ex As Exception

        End Try
    End Sub

    '**
    '* verifier_saisie()
    '* Contrôler les champs saisis
    '* Sortie: True si les vérifs sont OK
    '**
    Public Function verifier_saisie()
        Dim bValid As Boolean = True

        sMessageErreur = ""
        'Type client
        If Type_clientComboBox.SelectedIndex = -1 Or Type_clientComboBox.Text = String.Empty Then
            bValid = False
            sMessageErreur = sMessageErreur & " - Type client obligatoire" & Environment.NewLine
        End If

        'Catégorie client
        If Categorie_clientComboBox.SelectedIndex = -1 Or Categorie_clientComboBox.Text = String.Empty Then
            bValid = False
            sMessageErreur = sMessageErreur & " - Catégorie client obligatoire" & Environment.NewLine
        End If

        'Nom client
        If Nom_clientTextBox.Text = String.Empty Then
            bValid = False
            sMessageErreur = sMessageErreur & " - Nom client obligatoire" & Environment.NewLine
        End If

        Return bValid
    End Function

    '**
    '* Etats()
    '* Changements des états du formulaire
    '**
    Public Sub Etats()
        Dim bConsulter As Boolean

        Select Case sEtat
            Case "Consulter"
                bConsulter = True
            Case "Nouveau", "Modifier"
                bConsulter = False
            Case Else
                Exit Sub
        End Select

        Me.BindingNavigatorMoveFirstItem.Enabled = bConsulter
        Me.BindingNavigatorMovePreviousItem.Enabled = bConsulter
        Me.BindingNavigatorMoveNextItem.Enabled = bConsulter
        Me.BindingNavigatorMoveLastItem.Enabled = bConsulter
        Me.BindingNavigatorPositionItem.Enabled = bConsulter

        Me.ToolStripButton1.Enabled = bConsulter
        Me.ToolStripButton2.Enabled = bConsulter
        ' Contacts need a stored client.
        Me.grpContacts.Enabled = bConsulter

        Me.tsSauvegarder.Enabled = Not bConsulter
        Me.tsAnnuler.Enabled = Not bConsulter
    End Sub

    Public Sub EtatmiseajourFExterne(ByVal statut As String) Handles oucFICHE_TYPE_CLIENT.EtatmiseajourFExterne, oucFICHE_CATEGORIE_CLIENT.EtatmiseajourFExterne, oucFICHE_CONTACT.EtatmiseajourFExterne
        Try
            Me.oFExterne.tsEtatExterne.Text = statut
        Catch ex As Exception

        End Try
    End Sub

End Class
