''' <summary>
''' Lets the user browse, add, edit and delete contact types held in a dataset loaded through a
''' business component, and reports progress to its host through the EtatmiseajourFSecondaire event.
''' On load, charger fills the dataset, afficher binds it, and the state becomes Consulter. Each
''' toolbar action sets sEtat and calls Etats, which enables browsing, add and delete in Consulter,
''' and only save and cancel in Nouveau or Modifier. Saves and deletions send the whole dataset to
''' Sauver_type_contact and, only on success, set variables_generales.brecharger_ucContact to True.
''' </summary>
Public Class ucFICHE_TYPE_CONTACT
    Dim _mComposant_Metier As IMetier
    ''' <summary>
    ''' Holds "Consulter", "Nouveau" or "Modifier"; Etats reads it, and any other value leaves the
    ''' toolbar and grid as they were.
    ''' </summary>
    Dim sEtat As String

#Region "Raise Event à l'attention ucPrincipale pour mise à jour statut"
    ''' <summary>
    ''' Raised with a short status text before and after each long step, and with a failure text
    ''' when a step fails.
    ''' </summary>
    Public Event EtatmiseajourFSecondaire(ByVal statut As String)
#End Region

    Private Sub ucFICHE_TYPE_CONTACT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaiseEvent EtatmiseajourFSecondaire("Chargement ...")
        charger()
        afficher()
        sEtat = "Consulter"
        Etats()
        RaiseEvent EtatmiseajourFSecondaire("Prêt")
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Any failure here is swallowed, and the state still moves to Nouveau.
            nouvelle_ligne(Me.TYPE_CONTACTBindingSource)


        Catch ex As Exception
        End Try
        sEtat = "Nouveau"
        Etats()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim sRef As String
            ' The first cell of the current row names the type in the question; with no current
            ' row the outer Try catches the error and nothing is asked or deleted.
            sRef = Trim(TYPE_CONTACTDataGridView.CurrentRow.Cells(0).Value)
            Dim Question As String
            Question = String.Format("Désirez-vous supprimer le type contact {0} ?", sRef)

            If MessageBox.Show(Question, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                Try
                    RaiseEvent EtatmiseajourFSecondaire("Suppression ...")
                    Me.TYPE_CONTACTBindingSource.RemoveCurrent()
                    ' RemoveCurrent only marks the row deleted; EndEdit commits pending edits
                    ' before the dataset is saved.
                    Me.TYPE_CONTACTBindingSource.EndEdit()
                    _mComposant_Metier.Sauver_type_contact(Me.GESTION_COMMERCIALEDataSet)
                    variables_generales.brecharger_ucContact = True
                    RaiseEvent EtatmiseajourFSecondaire("Type de contact supprimé")

                Catch Ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.TYPE_CONTACT.RejectChanges()
                    RaiseEvent EtatmiseajourFSecondaire("Echec suppression")
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsSauvegarder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click
        RaiseEvent EtatmiseajourFSecondaire("Sauvegarde ...")

        ' An empty string, or one of spaces only, is refused.
        If Not Trim(Type_contactTextBox.Text) = String.Empty Then
            Try
                ' ecrire_saisie runs on the whole control before EndEdit, so its work is done
                ' before the row is committed and sent to Sauver_type_contact.
                ecrire_saisie(Me)
                Me.TYPE_CONTACTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_type_contact(Me.GESTION_COMMERCIALEDataSet)
                variables_generales.brecharger_ucContact = True
                sEtat = "Consulter"
                Etats()
                lblErreur.Text = ""
                RaiseEvent EtatmiseajourFSecondaire("Type contact enregistré avec succés")

            Catch ex As Exception
                ' On failure the state stays Nouveau or Modifier, so the user can correct the
                ' entry and save again, or cancel.
                lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" & Environment.NewLine & ex.Message.ToString
                RaiseEvent EtatmiseajourFSecondaire("Echec enregistrement")
            End Try
        Else
            lblErreur.Text = "Type contact requis"
            RaiseEvent EtatmiseajourFSecondaire("Echec enregistrement")
            Exit Sub
        End If
    End Sub

    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click
        Try
            If sEtat = "Modifier" Then
                ' The row takes back its stored value, even once the entry has reached it.
                CType(Me.TYPE_CONTACTBindingSource.Current, DataRowView).Row.RejectChanges()
                ' ResetCurrentItem makes the bound text box and grid re-read the restored values.
                Me.TYPE_CONTACTBindingSource.ResetCurrentItem()

            End If
            If sEtat = "Nouveau" Then
                ' In Nouveau the current row is the one the add created, so removing it discards
                ' the unsaved entry.
                Me.TYPE_CONTACTBindingSource.RemoveCurrent()
            End If
            lblErreur.Text = ""
        Catch ex As Exception

        End Try
        ' Runs even if the cancel threw, so the toolbar always returns to browsing.
        sEtat = "Consulter"
        Etats()

    End Sub

    Private Sub Type_contactTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Type_contactTextBox.KeyDown
        ' Any key switches the state to Modifier; a row just added stays in Nouveau, so Cancel
        ' still removes it.
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        ' Called on every key press, not only the first, so the buttons are set again each time.
        Etats()
    End Sub

    Sub charger()
        Try
            _mComposant_Metier = New Composant()
            ' On success the control's dataset is replaced by the loaded one; on failure the
            ' message is shown and the designer dataset stays.
            Me.GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_type_contact()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Sub afficher()
        Try

            ' Without this rebinding, the grid and the text box stay bound to the empty designer
            ' dataset.
            ' Mono takes the designer's DataMember for the column of the same name in the table:
            ' the source is the dataset, as in the designer.
            TYPE_CONTACTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
            ' The grid takes focus so the user starts on the list of rows.
            TYPE_CONTACTDataGridView.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Sub Etats()
        ' Cases compare the exact text of sEtat, so a misspelt state matches no case.
        Select Case sEtat

            Case Is = "Consulter"

                '*** Evolution des outils du controle
                BindingNavigatorMoveFirstItem.Enabled = True
                BindingNavigatorMovePreviousItem.Enabled = True
                BindingNavigatorMoveNextItem.Enabled = True
                BindingNavigatorMoveLastItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                tsSauvegarder.Enabled = False
                tsAnnuler.Enabled = False
                TYPE_CONTACTDataGridView.Enabled = True


            Case Is = "Nouveau"
                '*** Evolution des outils du controle
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                ' The grid and navigation are disabled while an entry is pending, so the current
                ' row cannot change before save or cancel.
                TYPE_CONTACTDataGridView.Enabled = False

            Case Is = "Modifier"
                '*** Evolution des outils du controle
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                TYPE_CONTACTDataGridView.Enabled = False

            ' This case has no statements, so the toolbar and grid keep their previous enabled
            ' state.
            Case Is = "Encours de synchronisation"
        End Select
    End Sub
End Class
