''' <summary>
''' A user control for maintaining a list of contact function titles, edited through a grid and a
''' text box that are bound via FONCTION_CONTACTBindingSource to a dataset returned by a business
''' component. On load, charger fetches the dataset, afficher binds it, and the control enters
''' "Consulter" mode. The sEtat string holds the mode ("Consulter", "Nouveau" or "Modifier"), and
''' every handler that changes it calls Etats so that the toolbar buttons and the grid follow the
''' mode. Adding a row or clicking the text box starts editing, while saving or cancelling returns
''' to Consulter. Progress and results are reported to the host through EtatmiseajourFSecondaire.
''' </summary>
Public Class ucFICHE_FONCTION_CONTACT
    ''' <summary>
    ''' Assigned by charger and used for every save, so saving or deleting only works after charger
    ''' has run.
    ''' </summary>
    Private _mComposant_Metier As IMetier
    ''' <summary>
    ''' The mode is compared as literal text in Etats and the handlers, so any other value,
    ''' including Nothing, leaves the controls as they are.
    ''' </summary>
    Private sEtat As String
    Public Event EtatmiseajourFSecondaire(ByVal statut As String)

    Private Sub ucFICHE_FONCTION_CONTACT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaiseEvent EtatmiseajourFSecondaire("Chargement ...")
        ' charger has to run before afficher, because afficher binds the dataset that charger
        ' assigns.
        charger()
        afficher()
        sEtat = "Consulter"
        Etats()
        RaiseEvent EtatmiseajourFSecondaire("Prêt")
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' If adding the row fails, the mode still becomes Nouveau.
            nouvelle_ligne(Me.FONCTION_CONTACTBindingSource)
        Catch ex As Exception

        End Try

        sEtat = "Nouveau"
        Etats()
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' The trimmed first cell is only used in the confirmation text. With no current row,
            ' CurrentRow is Nothing, and the outer Catch ends the click without doing anything.
            Dim sNom As String = Trim(FONCTION_CONTACTDataGridView.CurrentRow.Cells(0).Value)
            Dim sMsg As String = String.Format("Désirez-vous supprimer la fonction contact {0} ?", sNom)
            If MessageBox.Show(sMsg, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Try
                    RaiseEvent EtatmiseajourFSecondaire("Suppression ...")
                    ' RemoveCurrent only marks the row as deleted, and EndEdit closes any pending
                    ' edit. The whole dataset is then passed to the component, which saves the
                    ' deletion.
                    FONCTION_CONTACTBindingSource.RemoveCurrent()
                    FONCTION_CONTACTBindingSource.EndEdit()
                    _mComposant_Metier.Sauver_fonction_contact(GESTION_COMMERCIALEDataSet)
                    ' This flag is set only after the save call has returned without throwing.
                    brecharger_ucContact = True
                    RaiseEvent EtatmiseajourFSecondaire("Fonction contact supprimée")
                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    GESTION_COMMERCIALEDataSet.FONCTION_CONTACT.RejectChanges()
                    lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString()
                    RaiseEvent EtatmiseajourFSecondaire("Echec suppresion")
                End Try
            Else

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tsSauvegarder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click
        RaiseEvent EtatmiseajourFSecondaire("Sauvegarde ...")
        ' An empty string, or a title made of spaces only, is rejected.
        If Trim(Fonction_contactTextBox.Text) <> String.Empty Then
            Try
                ' ecrire_saisie runs before EndEdit and the save, so its effect on the form
                ' reaches the dataset that is sent.
                ecrire_saisie(Me)
                FONCTION_CONTACTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_fonction_contact(GESTION_COMMERCIALEDataSet)
                brecharger_ucContact = True

                ' Consulter is restored only on success. After a failure the control stays in its
                ' editing mode, so the user can retry or cancel.
                sEtat = "Consulter"
                Etats()
                lblErreur.Text = ""
                RaiseEvent EtatmiseajourFSecondaire("Fonction contact enregistrée avec succés")
            Catch ex As Exception
                lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString()
                RaiseEvent EtatmiseajourFSecondaire("Echec enregistrement")
            End Try
        Else
            ' The mode stays unchanged, so Save and Cancel remain available.
            lblErreur.Text = "Fonction contact requis"
            RaiseEvent EtatmiseajourFSecondaire("Echec enregistrement")
        End If
    End Sub
    Private Sub tsAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click
        Try
            If sEtat = "Modifier" Then
                ' The row takes back its stored value, even once the entry has reached it.
                CType(FONCTION_CONTACTBindingSource.Current, DataRowView).Row.RejectChanges()
                ' Without this, the bound controls would keep showing the rejected text.
                FONCTION_CONTACTBindingSource.ResetCurrentItem()
            End If
            If sEtat = "Nouveau" Then
                ' In Nouveau mode the current item is the unsaved new row, so removing it discards
                ' the addition.
                FONCTION_CONTACTBindingSource.RemoveCurrent()
            End If
            lblErreur.Text = ""
        Catch ex As Exception

        End Try
        ' Consulter is restored even if the rollback above threw.
        sEtat = "Consulter"
        Etats()
    End Sub

    Private Sub Fonction_contactTextBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fonction_contactTextBox.MouseDown
        ' The text box has TabStop off, so a click is the usual way into edit mode. A row just
        ' added stays in Nouveau, so Cancel still removes it.
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

    Public Sub charger()
        Try
            ' Each call creates a new component and replaces the dataset, so any bindings have to
            ' be set again afterwards by afficher.
            _mComposant_Metier = New Composant
            GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_fonction_contact()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    Public Sub afficher()
        Try
            ' Mono takes the designer's DataMember for the column of the same name in the table:
            ' the source is the dataset, as in the designer.
            FONCTION_CONTACTBindingSource.DataSource = GESTION_COMMERCIALEDataSet
            FONCTION_CONTACTDataGridView.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Consulter enables navigation, add, delete and the grid, and disables Save and Cancel.
    ''' Nouveau and Modifier set exactly the reverse, and both produce identical states. The grid is
    ''' locked while editing, so the current row cannot change in the middle of an edit.
    ''' </summary>
    Public Sub Etats()
        Select Case sEtat
            Case "Consulter"
                BindingNavigatorMoveFirstItem.Enabled = True
                BindingNavigatorMovePreviousItem.Enabled = True
                BindingNavigatorMoveNextItem.Enabled = True
                BindingNavigatorMoveLastItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                tsSauvegarder.Enabled = False
                tsAnnuler.Enabled = False
                FONCTION_CONTACTDataGridView.Enabled = True
            Case "Nouveau"
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                FONCTION_CONTACTDataGridView.Enabled = False
            Case "Modifier"
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                FONCTION_CONTACTDataGridView.Enabled = False
            Case Else

        End Select
    End Sub
End Class
