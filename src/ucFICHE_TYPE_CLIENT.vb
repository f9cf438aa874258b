Public Class ucFICHE_TYPE_CLIENT

    Dim _mComposant_Metier As IMetier              'instanciation COMPOSANT 
    Dim sEtat As String
    ''' <summary>
    ''' Sends a short status text to the host window.
    ''' </summary>
    Public Event EtatmiseajourFExterne(ByVal statut As String)

#Region " Boutons "

    Private Sub ucFICHE_TYPE_CLIENT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaiseEvent EtatmiseajourFExterne("Chargement ...")

        charger()
        afficher()
        sEtat = "Consulter"
        Etats()
        RaiseEvent EtatmiseajourFExterne("Prêt")
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' If AddNew fails the error is ignored, but the screen still enters Nouveau.
            nouvelle_ligne(Me.TYPE_CLIENTBindingSource)
        Catch ex As Exception

        End Try
        sEtat = "Nouveau"
        Etats()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim sNom As String
            ' With no current row this throws and the outer Catch silently ends the click; nothing
            ' is deleted.
            sNom = Trim(TYPE_CLIENTDataGridView.CurrentRow.Cells(0).Value)

            Dim sMessage As String = String.Format("Désirez-vous supprimer le type client {0} ?", sNom)
            If MessageBox.Show(sMessage, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Try
                    RaiseEvent EtatmiseajourFExterne("Suppression ...")
                    ' Order matters: RemoveCurrent marks the row deleted, EndEdit commits pending
                    ' edits, then the whole DataSet is sent to the database.
                    Me.TYPE_CLIENTBindingSource.RemoveCurrent()
                    Me.TYPE_CLIENTBindingSource.EndEdit()
                    _mComposant_Metier.Sauver_type_client(Me.GESTION_COMMERCIALEDataSet)
                    brecharger_ucClient = True
                    RaiseEvent EtatmiseajourFExterne("Type client supprimé")
                Catch ex As Exception
                    ' The row comes back, so no later save sends the failed deletion again.
                    Me.GESTION_COMMERCIALEDataSet.TYPE_CLIENT.RejectChanges()
                    Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" + System.Environment.NewLine + ex.Message.ToString
                    RaiseEvent EtatmiseajourFExterne("Echec suppression")
                End Try
            Else

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSauvegarder.Click
        RaiseEvent EtatmiseajourFExterne("Sauvegarde ...")
        ' An empty box, or one of spaces only, is refused.
        If Trim(Type_clientTextBox.Text) <> String.Empty Then
            Try
                ecrire_saisie(Me)
                Me.TYPE_CLIENTBindingSource.EndEdit()
                _mComposant_Metier.Sauver_type_client(Me.GESTION_COMMERCIALEDataSet)
                brecharger_ucClient = True
                sEtat = "Consulter"
                Etats()
                Me.lblErreur.Text = ""
                RaiseEvent EtatmiseajourFExterne("Type client enregistré avec succés")
            Catch ex As Exception
                Me.lblErreur.Text = "Erreur rencontrée lors de la tentative de mise à jour :" + System.Environment.NewLine + ex.Message.ToString
                RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
            End Try
        Else
            Me.lblErreur.Text = "Categorie client requis"
            RaiseEvent EtatmiseajourFExterne("Echec enregistrement")
        End If
    End Sub

    Private Sub tsAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnnuler.Click
        Try
            ' Only the Modifier and Nouveau states touch the current item; from Consulter only the
            ' message is cleared.
            If sEtat = "Modifier" Then
                ' The row takes back its stored value, even once the entry has reached it.
                CType(Me.TYPE_CLIENTBindingSource.Current, DataRowView).Row.RejectChanges()
                Me.TYPE_CLIENTBindingSource.ResetCurrentItem()
            End If
            If sEtat = "Nouveau" Then
                Me.TYPE_CLIENTBindingSource.RemoveCurrent()
            End If
            Me.lblErreur.Text = ""
        Catch ex As Exception

        End Try
        sEtat = "Consulter"
        Etats()
    End Sub

#End Region

#Region " Text Box "

    ''' <summary>
    ''' Any key, even an arrow key, switches to Modifier and locks the grid and navigation until
    ''' save or cancel. A new row stays in Nouveau, so Cancel still removes it.
    ''' </summary>
    Private Sub Type_clientTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Type_clientTextBox.KeyDown
        If sEtat <> "Nouveau" Then sEtat = "Modifier"
        Etats()
    End Sub

#End Region

#Region " Méthodes "

    Public Sub charger()
        Try
            _mComposant_Metier = New Composant
            ' Each call builds a new Composant and a new DataSet; if this fails, the error is shown
            ' and the designer's empty DataSet stays in place.
            Me.GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Fiche_type_client()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Public Sub afficher()
        Try
            ' Charger replaces the designer's DataSet, so the binding must be pointed at the new
            ' table here; call this only after charger.
            ' Mono takes the designer's DataMember for the column of the same name in the table:
            ' the source is the dataset, as in the designer.
            Me.TYPE_CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
            Me.TYPE_CLIENTDataGridView.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An unknown state leaves every control as it was.
    ''' </summary>
    Public Sub Etats()
        Select Case sEtat
            Case "Consulter"
                Me.BindingNavigatorMoveFirstItem.Enabled = True
                Me.BindingNavigatorMovePreviousItem.Enabled = True
                Me.BindingNavigatorMoveNextItem.Enabled = True
                Me.BindingNavigatorMoveLastItem.Enabled = True
                Me.ToolStripButton1.Enabled = True
                Me.ToolStripButton2.Enabled = True
                Me.tsSauvegarder.Enabled = False
                Me.tsAnnuler.Enabled = False
                Me.TYPE_CLIENTDataGridView.Enabled = True
            Case "Nouveau"
                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False
                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True
                Me.TYPE_CLIENTDataGridView.Enabled = False
            Case "Modifier"
                Me.BindingNavigatorMoveFirstItem.Enabled = False
                Me.BindingNavigatorMovePreviousItem.Enabled = False
                Me.BindingNavigatorMoveNextItem.Enabled = False
                Me.BindingNavigatorMoveLastItem.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False
                Me.tsSauvegarder.Enabled = True
                Me.tsAnnuler.Enabled = True
                Me.TYPE_CLIENTDataGridView.Enabled = False
            Case Else

        End Select
    End Sub

#End Region

End Class
