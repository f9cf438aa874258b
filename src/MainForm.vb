''' <summary>
''' Main window that stacks a home view, a client list view and a client card view in one panel and
''' shows one at a time by toggling their visibility. Menu and toolbar handlers call the public
''' routines below. These routines store the selected client code in the shared nCode_Client, ask
''' the target view to load, then set the shared sEtat and call Etat to bring that view forward. The
''' status strip shows "Chargement ..."/"Prêt" around each switch, along with messages raised by the
''' two client views. The views must exist (preparer_uc) before any switch has an effect.
''' </summary>
Public Class MainForm

    ' Déclaration des user controls
    Private oucAccueil As ucAccueil
    Private WithEvents oucLISTE_CLIENT As ucLISTE_CLIENT
    Private WithEvents oucFICHE_CLIENT As ucFICHE_CLIENT

    Public Sub New()
        MyBase.New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles MyBase.Load
        tsEtatApplication.Text = "Chargement ..."
        ' The views must be created and added to the panel before initialiser_MainForm, or Etat has
        ' nothing to show and the home view stays hidden.
        preparer_uc()
        initialiser_MainForm()
        tsEtatApplication.Text = "Prêt"
    End Sub
    ''' <summary>
    ''' Setting the WithEvents fields to Nothing also detaches the Handles-clause handler from the
    ''' views' EtatmiseajourMainForm events.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Me.oucAccueil = Nothing
            Me.oucLISTE_CLIENT = Nothing
            Me.oucFICHE_CLIENT = Nothing

        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' The login form is modal, so the handler waits until it closes; a form shown with
        ' ShowDialog is not disposed on close, hence the explicit Dispose.
        Dim frm As New FConnexion
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim frm As New Foptions
        Try
            ' Only an OK result re-runs initialiser_MainForm, which picks up a possibly changed
            ' company name for the title and returns to the home view; Finally disposes the dialog
            ' in every case.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.initialiser_MainForm()
            Else
                Exit Sub
            End If
        Catch ex As Exception

        Finally
            frm.Dispose()
        End Try

    End Sub

    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        tsEtatApplication.Text = "Fermeture de l'application ..."
        ' Application.Exit closes the open forms, which raises FormClosed above.
        Windows.Forms.Application.Exit()
    End Sub
    Private Sub ListeDesClientsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeDesClientsToolStripMenuItem1.Click
        Me.Consulter_liste_clients()
    End Sub

    Private Sub ConsulterLesFichesClientsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsulterLesFichesClientsToolStripMenuItem.Click
        Consulter_Fiche_client()
    End Sub

    Private Sub NouveauClientToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauClientToolStripMenuItem1.Click
        Nouveau_Fiche_client()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' This matches the view step in initialiser_MainForm but leaves the window title unchanged.
        sEtat = "oucAccueil" : Etat() : ETatUC("Accueil")
    End Sub
    Private Sub ListeDesClientsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeDesClientsToolStripMenuItem.Click
        Consulter_liste_clients()
    End Sub

    Private Sub NouveauClientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauClientToolStripMenuItem.Click
        Nouveau_Fiche_client()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Consulter_Fiche_client()
    End Sub
    Public Sub Consulter_liste_clients()

        tsEtatApplication.Text = "Chargement ..."
        Try
            ' Captures the client currently positioned on the card before the list reloads. If no
            ' row exists at that position (empty table, Position -1), the exception is discarded
            ' and nCode_Client keeps its earlier value.
            nCode_Client = oucFICHE_CLIENT.GESTION_COMMERCIALEDataSet.CLIENT.Rows(oucFICHE_CLIENT.CLIENTBindingSource.Position).Item("code_client")
        Catch ex As Exception

        End Try

        oucLISTE_CLIENT.consulter_liste_clients()
        Me.afficher_liste_clients()
        tsEtatApplication.Text = "Prêt"
    End Sub
    Public Sub Modifier_Fiche_client()

        tsEtatApplication.Text = "Chargement ..."
        Try
            ' Column 0 of the grid's current row is taken as the client code. With an empty grid,
            ' CurrentRow is Nothing, the exception is discarded and the previous nCode_Client is
            ' kept. The value is assigned before the card view's method runs.
            nCode_Client = oucLISTE_CLIENT.CLIENTDataGridView.CurrentRow.Cells(0).Value
        Catch ex As Exception

        End Try

        oucFICHE_CLIENT.Modifier_Fiche_client()
        Me.afficher_Fiche_client()
        tsEtatApplication.Text = "Prêt"
    End Sub
    Public Sub Consulter_Fiche_client()

        tsEtatApplication.Text = "Chargement ..."
        Try
            nCode_Client = oucLISTE_CLIENT.CLIENTDataGridView.CurrentRow.Cells(0).Value
        Catch ex As Exception

        End Try

        oucFICHE_CLIENT.Consulter_Fiche_client()
        Me.afficher_Fiche_client()
        tsEtatApplication.Text = "Prêt"
    End Sub
    Public Sub Nouveau_Fiche_client()

        tsEtatApplication.Text = "Chargement ..."
        ' A new card needs no selected client, so nCode_Client is not touched here.
        oucFICHE_CLIENT.Nouveau_Fiche_client()
        Me.afficher_Fiche_client()
        tsEtatApplication.Text = "Prêt"
    End Sub
    ''' <summary>
    ''' Call once: a second call would create fresh views and add them beside the old ones.
    ''' Assigning the WithEvents fields hooks EtatmiseajourMainForm for both client views.
    ''' </summary>
    Public Sub preparer_uc()
        '--- Creation user controle
        oucAccueil = New ucAccueil
        oucLISTE_CLIENT = New ucLISTE_CLIENT
        oucFICHE_CLIENT = New ucFICHE_CLIENT

        '-- presentation user controle

        oucAccueil.Dock = DockStyle.Fill
        oucLISTE_CLIENT.Dock = DockStyle.Fill
        oucFICHE_CLIENT.Dock = DockStyle.Fill

        '--- ajout au classeur

        Me.ToolStripContainer1.ContentPanel.Controls.Add(oucAccueil)
        ' All three views fill the same ContentPanel and overlap, so Etat's visibility settings
        ' alone decide which one is seen.
        Me.ToolStripContainer1.ContentPanel.Controls.Add(oucLISTE_CLIENT)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(oucFICHE_CLIENT)

    End Sub
    Public Sub initialiser_MainForm()

        Try

            ' With Nom_entreprise set to "ABC", the title becomes "Gestion d'entreprise - [ ABC
            ' ]".
            Me.Text = "Gestion d'entreprise - [ " & My.Settings.Nom_entreprise & " ]"
            sEtat = "oucAccueil" : Me.Etat() : Me.ETatUC("Accueil")
        Catch ex As Exception

        End Try
    End Sub
    Public Sub afficher_liste_clients()
        ' Only switches visibility; loading the list's data is done by the caller beforehand.
        sEtat = "oucLISTE_CLIENT" : Etat()
    End Sub
    Public Sub afficher_Fiche_client()
        sEtat = "oucFICHE_CLIENT" : Etat()
    End Sub
    ''' <summary>
    ''' Each recognised sEtat value makes exactly one view visible and hides the other two. An
    ''' unknown value leaves visibility unchanged. The IsNot Nothing checks let this run before
    ''' preparer_uc or after the form has closed.
    ''' </summary>
    Public Sub Etat()
        Try
            Select Case sEtat
                Case "oucAccueil"
                    If oucAccueil IsNot Nothing Then oucAccueil.Visible = True
                    If oucLISTE_CLIENT IsNot Nothing Then oucLISTE_CLIENT.Visible = False
                    If oucFICHE_CLIENT IsNot Nothing Then oucFICHE_CLIENT.Visible = False
                Case "oucLISTE_CLIENT"
                    If oucAccueil IsNot Nothing Then oucAccueil.Visible = False
                    If oucLISTE_CLIENT IsNot Nothing Then oucLISTE_CLIENT.Visible = True
                    If oucFICHE_CLIENT IsNot Nothing Then oucFICHE_CLIENT.Visible = False
                Case "oucFICHE_CLIENT"
                    If oucAccueil IsNot Nothing Then oucAccueil.Visible = False
                    If oucLISTE_CLIENT IsNot Nothing Then oucLISTE_CLIENT.Visible = False
                    If oucFICHE_CLIENT IsNot Nothing Then oucFICHE_CLIENT.Visible = True
                Case Else

            End Select


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current view's name to the second status label. The argument is only read, so
    ''' passing a literal is fine.
    ''' </summary>
    Public Sub ETatUC(ByRef sEtatUC As String)

        Try
            tsEtatUC.Text = sEtatUC
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Lets other code set the main status label without reaching into the form's controls.
    ''' </summary>
    Public Sub ETatApplication(ByRef sEtatApplication As String)

        Try
            tsEtatApplication.Text = sEtatApplication
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shared handler for both client views: whatever status text either view raises replaces the
    ''' main status label directly.
    ''' </summary>
    Public Sub EtatmiseajourMainForm(ByVal statut As String) Handles oucFICHE_CLIENT.EtatmiseajourMainForm, oucLISTE_CLIENT.EtatmiseajourMainForm
        Try
            tsEtatApplication.Text = statut
        Catch ex As Exception

        End Try

    End Sub

    Private Sub AProposDeFreeGestionCommercialeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDeFreeGestionCommercialeToolStripMenuItem.Click
        ' Form1 is used through its default instance and shown modelessly, so repeated clicks
        ' reuse the same form.
        Form1.Show()
    End Sub

    Private Sub VisiterLeSiteDeLéditeurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisiterLeSiteDeLéditeurToolStripMenuItem.Click
        ' Shell starts the browser as a separate maximised, focused process and returns without
        ' waiting for it.
        Shell("C:\Program Files\Internet Explorer\iexplore http://editeur.example/", AppWinStyle.MaximizedFocus)
    End Sub
End Class
