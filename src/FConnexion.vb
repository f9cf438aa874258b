' Collects connection details for one of three data sources and proves them by opening and closing
' a connection. The three sources are an Access .mdb file, a SQL Server .mdf file attached at
' connect time, or a named database on a SQL Server instance. ComboBox1's index decides which
' panel is shown and which branch btnTester and btnValider take. The two radio-button handlers
' disable the user name and password boxes while Windows authentication is checked. btnTester only
' reports whether the connection opened, while btnValider, on success, writes the connection
' string and a source type ("ACCESS" or "SQL") to My.Settings, saves them and closes the form.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class FConnexion
    ''' <summary>
    ''' Reused for every Access attempt: only its ConnectionString changes between attempts, and it
    ''' is closed straight after each successful Open.
    ''' </summary>
    Dim cnAccess As OleDbConnection
    ''' <summary>
    ''' Shared by the .mdf-file mode and the server mode; each attempt overwrites its
    ''' ConnectionString before opening.
    ''' </summary>
    Dim cnSQL As SqlConnection


    ''' <summary>
    ''' Both connections must exist before any button uses them. Setting SelectedIndex to 0 raises
    ''' SelectedIndexChanged, which arranges the panels so the Access panel is shown first.
    ''' </summary>
    Private Sub FConnexion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cnAccess = New OleDbConnection
        cnSQL = New SqlConnection

        txtServer_SQL_Fichier.Text = ".\SQLEXPRESS"
        txtServeurSQL_SERVEUR.Text = ".\SQLEXPRESS"

        ComboBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Shows exactly one of the three panels for index 0, 1 or 2. Panels 1 and 2 are moved onto the
    ''' Access panel's location so every mode appears in the same spot on the form.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.SelectedIndex
            Case 0
                pnlAccess.Visible = True
                pnlSQL_Fichier.Visible = False
                pnlSQL_SERVEUR.Visible = False
            Case 1
                pnlAccess.Visible = False
                pnlSQL_Fichier.Visible = True
                pnlSQL_Fichier.Location = pnlAccess.Location
                pnlSQL_SERVEUR.Visible = False
            Case 2
                pnlAccess.Visible = False
                pnlSQL_Fichier.Visible = False
                pnlSQL_SERVEUR.Visible = True
                pnlSQL_SERVEUR.Location = pnlAccess.Location
        End Select

    End Sub

    Private Sub btnParcourirAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirAccess.Click
        Dim DialogueAccess As OpenFileDialog = New OpenFileDialog()

        ' Limits the dialog to .mdb files, the format opened through the Jet 4.0 provider in
        ' btnValider and btnTester.
        DialogueAccess.Filter = "Microsoft Office Access Databases(2002-2003 format) (*.mdb)|*.mdb"

        ' On Cancel the path already in the box is left as it was.
        If (DialogueAccess.ShowDialog() = DialogResult.OK) Then
            txtChemin_fichier_Access.Text = DialogueAccess.FileName
        Else

        End If
    End Sub

    Private Sub btnParcourirSQL_Fichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirSQL_Fichier.Click
        Dim DialogueSQL As OpenFileDialog = New OpenFileDialog()

        ' Limits the dialog to .mdf files, which the file mode attaches through AttachDbFilename.
        DialogueSQL.Filter = "Bases de données Microsoft SQL Server (*.mdf)|*.mdf"


        If (DialogueSQL.ShowDialog() = DialogResult.OK) Then
            TxtCheminSQL_Fichier.Text = DialogueSQL.FileName
        Else

        End If
    End Sub

    ''' <summary>
    ''' Handles both radio buttons of the file panel, so switching either way re-evaluates. The
    ''' credential boxes are enabled only when Windows authentication is not checked.
    ''' </summary>
    Private Sub rbWindowsAuthenticationSQL_Fichier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWindowsAuthenticationSQL_Fichier.CheckedChanged, rbSQLServerAuthenticationSQL_Fichier.CheckedChanged
        If rbWindowsAuthenticationSQL_Fichier.Checked = True Then
            txtNom_utilisateurSQL_Fichier.Enabled = False
            txtMot_passeSQL_Fichier.Enabled = False
        Else
            txtNom_utilisateurSQL_Fichier.Enabled = True
            txtMot_passeSQL_Fichier.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the server panel: user name and password are editable only under SQL Server
    ''' authentication.
    ''' </summary>
    Private Sub rbAuthentificationWindowsSQLSERVEUR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAuthentificationWindowsSQLSERVEUR.CheckedChanged, rbAuthentificationSERVEURSQLSERVEUR.CheckedChanged
        If rbAuthentificationWindowsSQLSERVEUR.Checked = True Then
            txtNom_SQLSERVEUR.Enabled = False
            TxtMotpasse_SQLSERVEUR.Enabled = False
        Else
            txtNom_SQLSERVEUR.Enabled = True
            TxtMotpasse_SQLSERVEUR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection string for the selected mode and proves it by opening and closing a
    ''' connection; only then is it saved. Any failure shows the exception message and leaves the
    ''' form open, with the previously saved settings untouched.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Select Case ComboBox1.SelectedIndex
            Case 0 'ACCESS
                ' An empty path gives a warning and saves nothing; whether the file exists is only
                ' found out by Open.
                If Me.txtChemin_fichier_Access.Text <> String.Empty Then
                    ' Example: the path C:\data\base.mdb gives
                    ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\data\base.mdb".
                    cnAccess.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtChemin_fichier_Access.Text

                    Try
                        Me.Cursor = Cursors.WaitCursor
                        ' Open throws if the file or provider can't be reached, which jumps to
                        ' Catch before any setting is written.
                        cnAccess.Open()
                        cnAccess.Close()
                        Me.Cursor = Cursors.Default

                        ' Written only after Open succeeded; type_source_donnee records which
                        ' connection type the saved string belongs to.
                        My.Settings.ChaineConnexion = cnAccess.ConnectionString
                        My.Settings.type_source_donnee = "ACCESS"
                        My.Settings.Save()
                        ' Closing the form is what ends the dialog on success.
                        Me.Close()

                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        MessageBox.Show(ex.Message.ToString)

                    End Try

                Else
                    MessageBox.Show("Veuillez renseigner le chemin vers le fichier de base de données ACCESS (.mdb)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Case 1 'SQL_SERVER
                ' Example: server .\SQLEXPRESS and path C:\data\base.mdf give "Data
                ' Source=.\SQLEXPRESS;AttachDbFilename=C:\data\base.mdf;Integrated
                ' Security=True;Connect Timeout=30;User Instance=True".
                If rbWindowsAuthenticationSQL_Fichier.Checked = True Then
                    ' And evaluates both comparisons; if either box is empty the warning is shown
                    ' and no connection is attempted.
                    If txtServer_SQL_Fichier.Text <> String.Empty And TxtCheminSQL_Fichier.Text <> String.Empty Then
                        cnSQL.ConnectionString = "Data Source=" + txtServer_SQL_Fichier.Text + ";AttachDbFilename=" + TxtCheminSQL_Fichier.Text + ";Integrated Security=True;Connect Timeout=30;User Instance=True"
                    Else
                        MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Exit Sub is needed because the Try below is shared by both
                        ' authentication branches and would otherwise open with a stale or empty
                        ' string.
                        Exit Sub
                    End If
                Else
                    If txtServer_SQL_Fichier.Text <> String.Empty And TxtCheminSQL_Fichier.Text <> String.Empty Then
                        ' A user instance needs Windows authentication: with a SQL Server login the
                        ' file is attached to the instance itself.
                        cnSQL.ConnectionString = "Data Source=" + txtServer_SQL_Fichier.Text + ";AttachDbFilename=" + TxtCheminSQL_Fichier.Text + ";Integrated Security=False;User Id=" + txtNom_utilisateurSQL_Fichier.Text + ";Password=" + txtMot_passeSQL_Fichier.Text + ";Connect Timeout=30;Persist Security Info=True"
                    Else
                        MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                End If
                ' Reached only when one of the two branches above built a string.
                Try
                    Me.Cursor = Cursors.WaitCursor
                    cnSQL.Open()
                    cnSQL.Close()
                    Me.Cursor = Cursors.Default

                    My.Settings.ChaineConnexion = cnSQL.ConnectionString
                    ' Both SQL modes save "SQL", so only the saved string itself tells an attached
                    ' file from a named database.
                    My.Settings.type_source_donnee = "SQL"
                    My.Settings.Save()
                    Me.Close()

                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message.ToString)

                End Try

            ' Server mode names the database with Initial Catalog instead of attaching a file, so
            ' the server and database boxes must both be filled.
            Case 2
                If rbAuthentificationWindowsSQLSERVEUR.Checked = True Then
                    If txtServeurSQL_SERVEUR.Text <> String.Empty And txtBaseSQL_SERVEUR.Text <> String.Empty Then
                        cnSQL.ConnectionString = "Data Source=" + txtServeurSQL_SERVEUR.Text + ";Initial Catalog=" + txtBaseSQL_SERVEUR.Text + ";Integrated Security=True;"
                    Else
                        MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Else
                    If txtServeurSQL_SERVEUR.Text <> String.Empty And txtBaseSQL_SERVEUR.Text <> String.Empty Then
                        ' User name and password are taken from the boxes exactly as typed.
                        cnSQL.ConnectionString = "Data Source=" + txtServeurSQL_SERVEUR.Text + ";Initial Catalog=" + txtBaseSQL_SERVEUR.Text + ";Integrated Security=False;User Id=" + txtNom_SQLSERVEUR.Text + ";Password=" + TxtMotpasse_SQLSERVEUR.Text + ";Persist Security Info=True"
                    Else
                        MessageBox.Show("veuillez renseigner les champs Serveur et  base de données", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                End If
                ' Same open, close and save sequence as the file mode; a failed Open skips every
                ' settings write.
                Try
                    Me.Cursor = Cursors.WaitCursor
                    cnSQL.Open()
                    cnSQL.Close()
                    Me.Cursor = Cursors.Default

                    My.Settings.ChaineConnexion = cnSQL.ConnectionString
                    My.Settings.type_source_donnee = "SQL"
                    My.Settings.Save()
                    Me.Close()

                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message.ToString)

                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Closes without touching My.Settings, so the last saved connection stays in effect.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds the same kinds of strings as btnValider but saves nothing: it reports success in a
    ''' message box and leaves the form open.
    ''' </summary>
    Private Sub btnTester_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTester.Click
        Select Case ComboBox1.SelectedIndex
            Case 0
                If Me.txtChemin_fichier_Access.Text <> String.Empty Then
                    cnAccess.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtChemin_fichier_Access.Text

                    Try
                        Me.Cursor = Cursors.WaitCursor
                        cnAccess.Open()
                        cnAccess.Close()
                        Me.Cursor = Cursors.Default
                        ' Reached only when Open and Close both succeeded.
                        MessageBox.Show("Le test de la connexion a réussie", "Nom Application", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        MessageBox.Show(ex.Message.ToString)

                    End Try
                Else
                    MessageBox.Show("Veuillez renseigner le chemin vers le fichier de base de données ACCESS (.mdb)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Case 1
                ' Here the Try also encloses the string building; an Exit Sub inside it leaves the
                ' handler after the warning without reaching Open.
                Try
                    If rbWindowsAuthenticationSQL_Fichier.Checked = True Then
                        If txtServer_SQL_Fichier.Text <> String.Empty And TxtCheminSQL_Fichier.Text <> String.Empty Then
                            cnSQL.ConnectionString = "Data Source=" + txtServer_SQL_Fichier.Text + ";AttachDbFilename=" + TxtCheminSQL_Fichier.Text + ";Integrated Security=True;Connect Timeout=30;User Instance=True"
                        Else
                            MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Else
                        If txtServer_SQL_Fichier.Text <> String.Empty And TxtCheminSQL_Fichier.Text <> String.Empty Then
                            ' Unlike btnValider, this string omits Persist Security Info; the two
                            ' handlers build their strings separately, so a change to one must be
                            ' repeated in the other.
                            cnSQL.ConnectionString = "Data Source=" + txtServer_SQL_Fichier.Text + ";AttachDbFilename=" + TxtCheminSQL_Fichier.Text + ";Integrated Security=False;User Id=" + txtNom_utilisateurSQL_Fichier.Text + ";Password=" + txtMot_passeSQL_Fichier.Text + ";Connect Timeout=30"
                        Else
                            MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                    End If


                    Me.Cursor = Cursors.WaitCursor
                    cnSQL.Open()
                    cnSQL.Close()
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Le test de la connexion a réussie", "Nom Application", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Catch ex As Exception
                    ' The cursor is reset in the Catch as well, so a failed Open doesn't leave the
                    ' wait cursor showing.
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message.ToString)

                End Try
            Case 2
                Try
                    If rbAuthentificationWindowsSQLSERVEUR.Checked = True Then
                        If txtServeurSQL_SERVEUR.Text <> String.Empty And txtBaseSQL_SERVEUR.Text <> String.Empty Then
                            cnSQL.ConnectionString = "Data Source=" + txtServeurSQL_SERVEUR.Text + ";Initial Catalog=" + txtBaseSQL_SERVEUR.Text + ";Integrated Security=True;"
                        Else
                            MessageBox.Show("veuillez renseigner les champs Serveur et chemin vers le fichier de base de données (.mdf)", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Else
                        If txtServeurSQL_SERVEUR.Text <> String.Empty And txtBaseSQL_SERVEUR.Text <> String.Empty Then
                            ' Also omits Persist Security Info, which the string saved by
                            ' btnValider includes.
                            cnSQL.ConnectionString = "Data Source=" + txtServeurSQL_SERVEUR.Text + ";Initial Catalog=" + txtBaseSQL_SERVEUR.Text + ";Integrated Security=False;User Id=" + txtNom_SQLSERVEUR.Text + ";Password=" + TxtMotpasse_SQLSERVEUR.Text
                        Else
                            MessageBox.Show("veuillez renseigner les champs Serveur et  base de données", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                    End If

                    ' Reached only after one of the branches above set the string; a thrown Open
                    ' goes to the Catch, which resets the cursor.
                    Me.Cursor = Cursors.WaitCursor
                    cnSQL.Open()
                    cnSQL.Close()
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Le test de la connexion a réussie", "Nom Application", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message.ToString)

                End Try

        End Select
    End Sub


End Class
