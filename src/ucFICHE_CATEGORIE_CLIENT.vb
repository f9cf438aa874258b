' A user control for viewing, adding, editing and deleting client categories. On load it creates
' the business component, takes a dataset from it, binds the grid through a binding source and
' sets the toolbar for browsing. The string field sEtat is only ever set to "Consulter", "Nouveau"
' or "Modifier", and Etats uses it to enable either navigation, insert and delete, or save and
' cancel with the grid locked. Insert, typing, save and cancel move between these states, while
' save and delete send the whole dataset to Sauver_categorie_client and raise a flag for the
' client screen. The host receives progress and outcome texts through EtatmiseajourFExterne.
Imports FreeGestionCommerciale.Composant
Public Class ucFICHE_CATEGORIE_CLIENT

    ''' <summary>
    ''' Business component, created in charger; the save and delete handlers call it, so they need
    ''' charger to have run.
    ''' </summary>
    Private _mComposant_Metier As IMetier
    ''' <summary>
    ''' Edit state read by Etats; it stays Nothing until Load sets it.
    ''' </summary>
    Dim sEtat As String


    ''' <summary>
    ''' Carries a status text to the host, raised before and after each load, save or delete.
    ''' </summary>
    Public Event EtatmiseajourFExterne(ByVal statut As String)
    ''' <summary>
    ''' Chargement de la page
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ucFICHE_CATEGORIE_CLIENT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' charger must run before afficher, because charger replaces the dataset that afficher
        ' binds.
        RaiseEvent EtatmiseajourFExterne("Chargement ...")

        ''Charger 
        Me.charger()
        ''Affichage des données
        Me.afficher()
        ''sEtat
        Me.sEtat = "Consulter"
        ''Calcul des Etats
        Etats()

        RaiseEvent EtatmiseajourFExterne("Prêt")

    End Sub


    ''' <summary>
    ''' Insertion
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' A failure in nouvelle_ligne is ignored, yet the state still becomes "Nouveau", so save
        ' and cancel are enabled even when no row was added.
        Try
            ''Mode Insertion
            nouvelle_ligne(Me.CATEGORIE_CLIENTBindingSource)
        Catch ex As Exception
        End Try

        ''sEtat
        Me.sEtat = "Nouveau"
        ''Calcul des Etats
        Etats()

    End Sub
    ''' <summary>
    ''' Suppresion
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Dim sMessage As String
        Dim sNom As String
        Try
            ' The name shown in the prompt is the first cell of the current row; with no current
            ' row the outer Catch ends the handler without a message.
            sNom = Trim(CATEGORIE_CLIENTDataGridView.CurrentRow.Cells(0).Value)

            sMessage = String.Format("Désirez-vous supprimer la catégorie client {0} ?", sNom)

            If MessageBox.Show(sMessage, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Try

                    RaiseEvent EtatmiseajourFExterne("Suppression ...")

                    ' RemoveCurrent marks the row as deleted, and the following save sends that
                    ' deletion through the component.
                    CATEGORIE_CLIENTBindingSource.RemoveCurrent()
                    CATEGORIE_CLIENTBindingSource.EndEdit()
                    Me._mComposant_Metier.Sauver_categorie_client(Me.GESTION_COMMERCIALEDataSet)
                    ' Tells the client screen that the categories changed and it must reload them.
                    variables_generales.brecharger_ucClient = True
                    RaiseEvent EtatmiseajourFExterne("Catégorie client supprimée")
                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENT.RejectChanges()
                    lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & System.Environment.NewLine & ex.Message.ToString()
                    RaiseEvent EtatmiseajourFExterne("Echec suppression")
                End Try

            Else

            End If
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Sauvegarder
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click

        RaiseEvent EtatmiseajourFExterne("Sauvegarde ...")
        ' An empty string, or one of spaces only, is refused.
        If Trim(Categorie_clientTextBox.Text) <> String.Empty Then
            ''Enregistrement des modifications dans la table
            Try

                ' EndEdit then commits the pending entry to the row, because without it the save
                ' would not include the current change.
                ecrire_saisie(Me)
                CATEGORIE_CLIENTBindingSource.EndEdit()
                ''ajout categorie
                Me._mComposant_Metier.Sauver_categorie_client(Me.GESTION_COMMERCIALEDataSet)
                variables_generales.brecharger_ucClient = True

                ' The state returns to "Consulter" only on success, so after a failure save and
                ' cancel stay enabled for another try.
                Me.sEtat = "Consulter"
                Me.Etats()

                lblErreur.Text = ""

                RaiseEvent EtatmiseajourFExterne("Catégorie client enregistrée avec succés")
            Catch ex As Exception
                lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & System.Environment.NewLine & ex.Message.ToString()
                RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
            End Try
        Else
            lblErreur.Text = "Categorie client requis"
            RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
        End If

    End Sub


    ''' <summary>
    ''' Annuler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click

        ''Test de l'etat
        Try
            If Me.sEtat = "Modifier" Then
                ' The row takes back its stored value, even once the entry has reached it.
                CType(Me.CATEGORIE_CLIENTBindingSource.Current, DataRowView).Row.RejectChanges()
                Me.CATEGORIE_CLIENTBindingSource.ResetCurrentItem()
            End If

            ' The row added by insert is still current, because the grid and navigation are
            ' disabled in "Nouveau", so RemoveCurrent drops exactly that row.
            If Me.sEtat = "Nouveau" Then
                Me.CATEGORIE_CLIENTBindingSource.RemoveCurrent()
            End If

            lblErreur.Text = ""

        Catch ex As Exception
        End Try
        ' Runs even if the undo above failed, so the controls always return to browsing.
        Me.sEtat = "Consulter"
        Me.Etats()

    End Sub
    Private Sub Categorie_clientTextBox_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Categorie_clientTextBox.KeyDown
        ' Any key, even an arrow key, marks the row as modified; "Nouveau" is kept so cancel still
        ' removes the new row instead of rejecting changes.
        If Me.sEtat <> "Nouveau" Then
            Me.sEtat = "Modifier"
        End If
        Me.Etats()
    End Sub

#Region "Méthodes"

    Public Sub charger()
        Try
            Me._mComposant_Metier = New Composant
            ' The dataset from the component replaces the designer's instance, so the binding must
            ' be set again afterwards. On failure only a message box is shown.
            Me.GESTION_COMMERCIALEDataSet = Me._mComposant_Metier.Charger_Fiche_categorie_client()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Sub afficher()
        Try
            ''Affichage des données
            ' Mono takes the designer's DataMember for the column of the same name in the table:
            ' the source is the dataset, as in the designer.
            Me.CATEGORIE_CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
            Me.CATEGORIE_CLIENTDataGridView.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets which controls are enabled for the state: browsing enables navigation, insert, delete
    ''' and the grid, and "Nouveau" and "Modifier" invert all of them identically, so a user must
    ''' save or cancel before moving to another row.
    ''' </summary>
    Public Sub Etats()

        Select Case Me.sEtat

            Case "Consulter"

                Me.BindingNavigatorMoveFirstItem.Enabled = True
                Me.BindingNavigatorMovePreviousItem.Enabled = True
                Me.BindingNavigatorMoveNextItem.Enabled = True
                Me.BindingNavigatorMoveLastItem.Enabled = True
                Me.ToolStripButton1.Enabled = True
                Me.ToolStripButton2.Enabled = True
                Me.tsSauvegarder.Enabled = False
                Me.tsAnnuler.Enabled = False
                Me.CATEGORIE_CLIENTDataGridView.Enabled = True


            Case "Nouveau"

                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False
                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True
                Me.CATEGORIE_CLIENTDataGridView.Enabled = False


            Case "Modifier"

                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False
                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True
                Me.CATEGORIE_CLIENTDataGridView.Enabled = False

            ' Any other value, including Nothing, leaves every control as it was.
            Case Else

        End Select

    End Sub
#End Region
End Class
