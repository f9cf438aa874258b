Public Class ucFICHE_GENRE_CONTACT

    Private _mComposant_Metier As IMetier

    ''' <summary>
    ''' Must be exactly "Consulter", "Nouveau" or "Modifier". Etats and tsAnnuler compare these
    ''' literals.
    ''' </summary>
    Private sEtat As String

    Public Event EtatmiseajourFSecondaire(ByVal statut As String)

    Private Sub ucFICHE_GENRE_CONTACT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RaiseEvent EtatmiseajourFSecondaire("Chargement ...")

        charger()
        afficher()

        'etat lancement : consultation
        sEtat = "Consulter"
        Etats()

        RaiseEvent EtatmiseajourFSecondaire("Prêt.")


    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try

            nouvelle_ligne(Me.GENRE_CONTACTBindingSource)

        Catch ex As Exception
        End Try
        sEtat = "Nouveau"
        Etats()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim Msg As String
        Dim sNom As String
        Try

            ' With an empty grid, CurrentRow is Nothing. The outer Try swallows the error, so the
            ' button does nothing.
            sNom = Trim(Me.GENRE_CONTACTDataGridView.CurrentRow.Cells(0).Value)

            Msg = String.Format("Désirez-vous supprimer le genre contact {0} ?", sNom)

            If MessageBox.Show(Msg, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then

                Try
                    RaiseEvent EtatmiseajourFSecondaire("Suppression ...")

                    ' The row is removed and the whole DataSet is saved at once. Any other pending
                    ' change in it is written too.
                    Me.GENRE_CONTACTBindingSource.RemoveCurrent()
                    Me.GENRE_CONTACTBindingSource.EndEdit()

                    _mComposant_Metier.Sauver_genre_contact(Me.GESTION_COMMERCIALEDataSet)

                    ' Set only when the save returns. An exception jumps past it.
                    brecharger_ucContact = True

                    RaiseEvent EtatmiseajourFSecondaire("Genre de contact supprimé")

                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.GENRE_CONTACT.RejectChanges()
                    RaiseEvent EtatmiseajourFSecondaire("Echec suppression")
                End Try
            Else
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub tsSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click

        RaiseEvent EtatmiseajourFSecondaire("Sauvegarde ...")

        ' An empty box, or a name made of spaces only, is refused.
        If Trim(Genre_contactTextBox.Text) <> String.Empty Then

            Try

                ecrire_saisie(Me)
                Me.GENRE_CONTACTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_genre_contact(Me.GESTION_COMMERCIALEDataSet)
                brecharger_ucContact = True
                sEtat = "Consulter"
                Etats()
                lblErreur.Text = ""

                RaiseEvent EtatmiseajourFSecondaire("Genre contact enregistré avec succés")

            Catch ex As Exception
                ' The state stays in edit mode here, so the user can correct and save again, or
                ' cancel.
                lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" + _
                                           Environment.NewLine + ex.Message.ToString()

                RaiseEvent EtatmiseajourFSecondaire("Echec enregistrement")

            End Try
        Else
            lblErreur.Text = "Genre contact requis"
        End If

    End Sub
    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click
        Try

            If sEtat = "Modifier" Then
                ' The row takes back its stored value, even once the entry has reached it.
                CType(Me.GENRE_CONTACTBindingSource.Current, DataRowView).Row.RejectChanges()
                Me.GENRE_CONTACTBindingSource.ResetCurrentItem()
            End If
            If sEtat = "Nouveau" Then
                ' In Nouveau this drops the row that AddNew created.
                Me.GENRE_CONTACTBindingSource.RemoveCurrent()
            End If
            lblErreur.Text = ""

        Catch ex As Exception

        End Try
        sEtat = "Consulter"
        Etats()
    End Sub

    Private Sub Genre_contactTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Genre_contactTextBox.KeyDown
        ' Any key locks navigation until save or cancel, even one that changes nothing. A row
        ' just added stays in Nouveau, so Cancel still removes it.
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub


#Region "Routines"
    Sub charger()
        Try
            _mComposant_Metier = New Composant

            ' This replaces the designer's DataSet instance, so the binding source still points at
            ' the old one until afficher rebinds it. If loading fails, the error is shown and the
            ' grid stays empty.
            Me.GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_genre_contact()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    Sub afficher()
        Try

            ' Rebinding is required after charger. Calling afficher first would show the
            ' designer's empty table.
            ' Mono takes the designer's DataMember for the column of the same name in the table:
            ' the source is the dataset, as in the designer.
            Me.GENRE_CONTACTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
            Me.GENRE_CONTACTDataGridView.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Nouveau and Modifier disable navigation and the grid, so the edited row stays current. An
    ''' unknown state leaves every control as it was.
    ''' </summary>
    Sub Etats()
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
                GENRE_CONTACTDataGridView.Enabled = True
            Case "Nouveau"
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                GENRE_CONTACTDataGridView.Enabled = False
            Case "Modifier"
                BindingNavigatorMoveFirstItem.Enabled = False
                BindingNavigatorMovePreviousItem.Enabled = False
                BindingNavigatorMoveNextItem.Enabled = False
                BindingNavigatorMoveLastItem.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                tsSauvegarder.Enabled = True
                tsAnnuler.Enabled = True
                GENRE_CONTACTDataGridView.Enabled = False
            Case Else
        End Select

    End Sub
#End Region

End Class
