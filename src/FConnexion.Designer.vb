<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FConnexion
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.pnlAccess = New System.Windows.Forms.Panel
        Me.txtChemin_fichier_Access = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnParcourirAccess = New System.Windows.Forms.Button
        Me.btnValider = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.pnlSQL_Fichier = New System.Windows.Forms.Panel
        Me.btnParcourirSQL_Fichier = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtCheminSQL_Fichier = New System.Windows.Forms.TextBox
        Me.grbconnexion = New System.Windows.Forms.GroupBox
        Me.txtMot_passeSQL_Fichier = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtNom_utilisateurSQL_Fichier = New System.Windows.Forms.TextBox
        Me.lblUsername = New System.Windows.Forms.Label
        Me.rbSQLServerAuthenticationSQL_Fichier = New System.Windows.Forms.RadioButton
        Me.rbWindowsAuthenticationSQL_Fichier = New System.Windows.Forms.RadioButton
        Me.pnlSQL_SERVEUR = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtMotpasse_SQLSERVEUR = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNom_SQLSERVEUR = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbAuthentificationSERVEURSQLSERVEUR = New System.Windows.Forms.RadioButton
        Me.rbAuthentificationWindowsSQLSERVEUR = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtServeurSQL_SERVEUR = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBaseSQL_SERVEUR = New System.Windows.Forms.TextBox
        Me.btnTester = New System.Windows.Forms.Button
        Me.txtServer_SQL_Fichier = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlAccess.SuspendLayout()
        Me.pnlSQL_Fichier.SuspendLayout()
        Me.grbconnexion.SuspendLayout()
        Me.pnlSQL_SERVEUR.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Base Access", "Fichier SQL Server", "Base SQL Server"})
        Me.ComboBox1.Location = New System.Drawing.Point(30, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(362, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'pnlAccess
        '
        Me.pnlAccess.Controls.Add(Me.btnParcourirAccess)
        Me.pnlAccess.Controls.Add(Me.Label1)
        Me.pnlAccess.Controls.Add(Me.txtChemin_fichier_Access)
        Me.pnlAccess.Location = New System.Drawing.Point(9, 79)
        Me.pnlAccess.Name = "pnlAccess"
        Me.pnlAccess.Size = New System.Drawing.Size(402, 230)
        Me.pnlAccess.TabIndex = 1
        '
        'txtChemin_fichier_Access
        '
        Me.txtChemin_fichier_Access.Location = New System.Drawing.Point(123, 43)
        Me.txtChemin_fichier_Access.Name = "txtChemin_fichier_Access"
        Me.txtChemin_fichier_Access.Size = New System.Drawing.Size(189, 20)
        Me.txtChemin_fichier_Access.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Chemin vers fichier (.mdb)"
        '
        'btnParcourirAccess
        '
        Me.btnParcourirAccess.Location = New System.Drawing.Point(317, 43)
        Me.btnParcourirAccess.Name = "btnParcourirAccess"
        Me.btnParcourirAccess.Size = New System.Drawing.Size(75, 23)
        Me.btnParcourirAccess.TabIndex = 2
        Me.btnParcourirAccess.Text = "Parcourir ..."
        Me.btnParcourirAccess.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Location = New System.Drawing.Point(236, 315)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(75, 23)
        Me.btnValider.TabIndex = 2
        Me.btnValider.Text = "Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Location = New System.Drawing.Point(317, 315)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 23)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Text = "Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'pnlSQL_Fichier
        '
        Me.pnlSQL_Fichier.Controls.Add(Me.Label7)
        Me.pnlSQL_Fichier.Controls.Add(Me.txtServer_SQL_Fichier)
        Me.pnlSQL_Fichier.Controls.Add(Me.grbconnexion)
        Me.pnlSQL_Fichier.Controls.Add(Me.btnParcourirSQL_Fichier)
        Me.pnlSQL_Fichier.Controls.Add(Me.Label2)
        Me.pnlSQL_Fichier.Controls.Add(Me.TxtCheminSQL_Fichier)
        Me.pnlSQL_Fichier.Location = New System.Drawing.Point(417, 79)
        Me.pnlSQL_Fichier.Name = "pnlSQL_Fichier"
        Me.pnlSQL_Fichier.Size = New System.Drawing.Size(402, 230)
        Me.pnlSQL_Fichier.TabIndex = 3
        '
        'btnParcourirSQL_Fichier
        '
        Me.btnParcourirSQL_Fichier.Location = New System.Drawing.Point(316, 43)
        Me.btnParcourirSQL_Fichier.Name = "btnParcourirSQL_Fichier"
        Me.btnParcourirSQL_Fichier.Size = New System.Drawing.Size(75, 23)
        Me.btnParcourirSQL_Fichier.TabIndex = 2
        Me.btnParcourirSQL_Fichier.Text = "Parcourir ..."
        Me.btnParcourirSQL_Fichier.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 33)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Chemin vers fichier (.mdf)"
        '
        'TxtCheminSQL_Fichier
        '
        Me.TxtCheminSQL_Fichier.Location = New System.Drawing.Point(112, 43)
        Me.TxtCheminSQL_Fichier.Name = "TxtCheminSQL_Fichier"
        Me.TxtCheminSQL_Fichier.Size = New System.Drawing.Size(200, 20)
        Me.TxtCheminSQL_Fichier.TabIndex = 0
        '
        'grbconnexion
        '
        Me.grbconnexion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbconnexion.Controls.Add(Me.txtMot_passeSQL_Fichier)
        Me.grbconnexion.Controls.Add(Me.lblPassword)
        Me.grbconnexion.Controls.Add(Me.txtNom_utilisateurSQL_Fichier)
        Me.grbconnexion.Controls.Add(Me.lblUsername)
        Me.grbconnexion.Controls.Add(Me.rbSQLServerAuthenticationSQL_Fichier)
        Me.grbconnexion.Controls.Add(Me.rbWindowsAuthenticationSQL_Fichier)
        Me.grbconnexion.Location = New System.Drawing.Point(71, 79)
        Me.grbconnexion.Name = "grbconnexion"
        Me.grbconnexion.Size = New System.Drawing.Size(320, 130)
        Me.grbconnexion.TabIndex = 79
        Me.grbconnexion.TabStop = False
        Me.grbconnexion.Text = "Connexion au serveur"
        '
        'txtMot_passeSQL_Fichier
        '
        Me.txtMot_passeSQL_Fichier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMot_passeSQL_Fichier.Enabled = False
        Me.txtMot_passeSQL_Fichier.Location = New System.Drawing.Point(134, 98)
        Me.txtMot_passeSQL_Fichier.Name = "txtMot_passeSQL_Fichier"
        Me.txtMot_passeSQL_Fichier.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMot_passeSQL_Fichier.Size = New System.Drawing.Size(169, 20)
        Me.txtMot_passeSQL_Fichier.TabIndex = 5
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(38, 98)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(77, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Mot de passe :"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNom_utilisateurSQL_Fichier
        '
        Me.txtNom_utilisateurSQL_Fichier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNom_utilisateurSQL_Fichier.Enabled = False
        Me.txtNom_utilisateurSQL_Fichier.Location = New System.Drawing.Point(134, 72)
        Me.txtNom_utilisateurSQL_Fichier.Name = "txtNom_utilisateurSQL_Fichier"
        Me.txtNom_utilisateurSQL_Fichier.Size = New System.Drawing.Size(169, 20)
        Me.txtNom_utilisateurSQL_Fichier.TabIndex = 4
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(38, 72)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(90, 13)
        Me.lblUsername.TabIndex = 2
        Me.lblUsername.Text = "Nom d'utilisateur :"
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbSQLServerAuthenticationSQL_Fichier
        '
        Me.rbSQLServerAuthenticationSQL_Fichier.AutoSize = True
        Me.rbSQLServerAuthenticationSQL_Fichier.Location = New System.Drawing.Point(16, 47)
        Me.rbSQLServerAuthenticationSQL_Fichier.Name = "rbSQLServerAuthenticationSQL_Fichier"
        Me.rbSQLServerAuthenticationSQL_Fichier.Size = New System.Drawing.Size(183, 17)
        Me.rbSQLServerAuthenticationSQL_Fichier.TabIndex = 3
        Me.rbSQLServerAuthenticationSQL_Fichier.Text = "Utiliser l'authentification sql server"
        '
        'rbWindowsAuthenticationSQL_Fichier
        '
        Me.rbWindowsAuthenticationSQL_Fichier.AutoSize = True
        Me.rbWindowsAuthenticationSQL_Fichier.Checked = True
        Me.rbWindowsAuthenticationSQL_Fichier.Location = New System.Drawing.Point(16, 24)
        Me.rbWindowsAuthenticationSQL_Fichier.Name = "rbWindowsAuthenticationSQL_Fichier"
        Me.rbWindowsAuthenticationSQL_Fichier.Size = New System.Drawing.Size(182, 17)
        Me.rbWindowsAuthenticationSQL_Fichier.TabIndex = 2
        Me.rbWindowsAuthenticationSQL_Fichier.TabStop = True
        Me.rbWindowsAuthenticationSQL_Fichier.Text = "Utiliser l'authentification Windows"
        '
        'pnlSQL_SERVEUR
        '
        Me.pnlSQL_SERVEUR.Controls.Add(Me.Label6)
        Me.pnlSQL_SERVEUR.Controls.Add(Me.txtBaseSQL_SERVEUR)
        Me.pnlSQL_SERVEUR.Controls.Add(Me.GroupBox1)
        Me.pnlSQL_SERVEUR.Controls.Add(Me.Label5)
        Me.pnlSQL_SERVEUR.Controls.Add(Me.txtServeurSQL_SERVEUR)
        Me.pnlSQL_SERVEUR.Location = New System.Drawing.Point(15, 344)
        Me.pnlSQL_SERVEUR.Name = "pnlSQL_SERVEUR"
        Me.pnlSQL_SERVEUR.Size = New System.Drawing.Size(402, 230)
        Me.pnlSQL_SERVEUR.TabIndex = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TxtMotpasse_SQLSERVEUR)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNom_SQLSERVEUR)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.rbAuthentificationSERVEURSQLSERVEUR)
        Me.GroupBox1.Controls.Add(Me.rbAuthentificationWindowsSQLSERVEUR)
        Me.GroupBox1.Location = New System.Drawing.Point(71, 79)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 130)
        Me.GroupBox1.TabIndex = 79
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connexion au serveur"
        '
        'TxtMotpasse_SQLSERVEUR
        '
        Me.TxtMotpasse_SQLSERVEUR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMotpasse_SQLSERVEUR.Enabled = False
        Me.TxtMotpasse_SQLSERVEUR.Location = New System.Drawing.Point(134, 98)
        Me.TxtMotpasse_SQLSERVEUR.Name = "TxtMotpasse_SQLSERVEUR"
        Me.TxtMotpasse_SQLSERVEUR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtMotpasse_SQLSERVEUR.Size = New System.Drawing.Size(169, 20)
        Me.TxtMotpasse_SQLSERVEUR.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Mot de passe :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNom_SQLSERVEUR
        '
        Me.txtNom_SQLSERVEUR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNom_SQLSERVEUR.Enabled = False
        Me.txtNom_SQLSERVEUR.Location = New System.Drawing.Point(134, 72)
        Me.txtNom_SQLSERVEUR.Name = "txtNom_SQLSERVEUR"
        Me.txtNom_SQLSERVEUR.Size = New System.Drawing.Size(169, 20)
        Me.txtNom_SQLSERVEUR.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(38, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Nom d'utilisateur :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbAuthentificationSERVEURSQLSERVEUR
        '
        Me.rbAuthentificationSERVEURSQLSERVEUR.AutoSize = True
        Me.rbAuthentificationSERVEURSQLSERVEUR.Location = New System.Drawing.Point(16, 47)
        Me.rbAuthentificationSERVEURSQLSERVEUR.Name = "rbAuthentificationSERVEURSQLSERVEUR"
        Me.rbAuthentificationSERVEURSQLSERVEUR.Size = New System.Drawing.Size(183, 17)
        Me.rbAuthentificationSERVEURSQLSERVEUR.TabIndex = 3
        Me.rbAuthentificationSERVEURSQLSERVEUR.Text = "Utiliser l'authentification sql server"
        '
        'rbAuthentificationWindowsSQLSERVEUR
        '
        Me.rbAuthentificationWindowsSQLSERVEUR.AutoSize = True
        Me.rbAuthentificationWindowsSQLSERVEUR.Checked = True
        Me.rbAuthentificationWindowsSQLSERVEUR.Location = New System.Drawing.Point(16, 24)
        Me.rbAuthentificationWindowsSQLSERVEUR.Name = "rbAuthentificationWindowsSQLSERVEUR"
        Me.rbAuthentificationWindowsSQLSERVEUR.Size = New System.Drawing.Size(182, 17)
        Me.rbAuthentificationWindowsSQLSERVEUR.TabIndex = 2
        Me.rbAuthentificationWindowsSQLSERVEUR.TabStop = True
        Me.rbAuthentificationWindowsSQLSERVEUR.Text = "Utiliser l'authentification Windows"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(46, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 22)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Serveur"
        '
        'txtServeurSQL_SERVEUR
        '
        Me.txtServeurSQL_SERVEUR.Location = New System.Drawing.Point(185, 13)
        Me.txtServeurSQL_SERVEUR.Name = "txtServeurSQL_SERVEUR"
        Me.txtServeurSQL_SERVEUR.Size = New System.Drawing.Size(189, 20)
        Me.txtServeurSQL_SERVEUR.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(46, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 22)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Base de données"
        '
        'txtBaseSQL_SERVEUR
        '
        Me.txtBaseSQL_SERVEUR.Location = New System.Drawing.Point(185, 43)
        Me.txtBaseSQL_SERVEUR.Name = "txtBaseSQL_SERVEUR"
        Me.txtBaseSQL_SERVEUR.Size = New System.Drawing.Size(189, 20)
        Me.txtBaseSQL_SERVEUR.TabIndex = 80
        '
        'btnTester
        '
        Me.btnTester.Location = New System.Drawing.Point(15, 315)
        Me.btnTester.Name = "btnTester"
        Me.btnTester.Size = New System.Drawing.Size(130, 23)
        Me.btnTester.TabIndex = 81
        Me.btnTester.Text = "Tester la connexion"
        Me.btnTester.UseVisualStyleBackColor = True
        '
        'txtServer_SQL_Fichier
        '
        Me.txtServer_SQL_Fichier.Location = New System.Drawing.Point(112, 17)
        Me.txtServer_SQL_Fichier.Name = "txtServer_SQL_Fichier"
        Me.txtServer_SQL_Fichier.Size = New System.Drawing.Size(200, 20)
        Me.txtServer_SQL_Fichier.TabIndex = 80
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 20)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "Serveur"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = "Source de données"
        '
        'FConnexion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 347)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnTester)
        Me.Controls.Add(Me.pnlSQL_Fichier)
        Me.Controls.Add(Me.pnlSQL_SERVEUR)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnValider)
        Me.Controls.Add(Me.pnlAccess)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "FConnexion"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connexion à la source de données de l'application"
        Me.pnlAccess.ResumeLayout(False)
        Me.pnlAccess.PerformLayout()
        Me.pnlSQL_Fichier.ResumeLayout(False)
        Me.pnlSQL_Fichier.PerformLayout()
        Me.grbconnexion.ResumeLayout(False)
        Me.grbconnexion.PerformLayout()
        Me.pnlSQL_SERVEUR.ResumeLayout(False)
        Me.pnlSQL_SERVEUR.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlAccess As System.Windows.Forms.Panel
    Friend WithEvents txtChemin_fichier_Access As System.Windows.Forms.TextBox
    Friend WithEvents pnlSQL_Fichier As System.Windows.Forms.Panel
    Friend WithEvents btnParcourirSQL_Fichier As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCheminSQL_Fichier As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourirAccess As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Private WithEvents grbconnexion As System.Windows.Forms.GroupBox
    Private WithEvents txtMot_passeSQL_Fichier As System.Windows.Forms.TextBox
    Private WithEvents lblPassword As System.Windows.Forms.Label
    Private WithEvents txtNom_utilisateurSQL_Fichier As System.Windows.Forms.TextBox
    Private WithEvents lblUsername As System.Windows.Forms.Label
    Private WithEvents rbSQLServerAuthenticationSQL_Fichier As System.Windows.Forms.RadioButton
    Private WithEvents rbWindowsAuthenticationSQL_Fichier As System.Windows.Forms.RadioButton
    Friend WithEvents pnlSQL_SERVEUR As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBaseSQL_SERVEUR As System.Windows.Forms.TextBox
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents TxtMotpasse_SQLSERVEUR As System.Windows.Forms.TextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txtNom_SQLSERVEUR As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents rbAuthentificationSERVEURSQLSERVEUR As System.Windows.Forms.RadioButton
    Private WithEvents rbAuthentificationWindowsSQLSERVEUR As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtServeurSQL_SERVEUR As System.Windows.Forms.TextBox
    Friend WithEvents btnTester As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtServer_SQL_Fichier As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
