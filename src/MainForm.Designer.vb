<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GestionDesClientscontactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListeDesClientsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ConsulterLesFichesClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NouveauClientToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.AProposDeFreeGestionCommercialeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.VisiterLeSiteDeLéditeurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.ListeDesClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NouveauClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsEtatApplication = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsEtatUC = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.GestionDesClientscontactsToolStripMenuItem, Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.toolStripSeparator, Me.ToolStripMenuItem2, Me.ToolStripSeparator3, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.FichierToolStripMenuItem.Text = "&Fichier"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(286, 22)
        Me.ToolStripMenuItem3.Text = "Modifier la connexion à la base de donnée"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(283, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(286, 22)
        Me.ToolStripMenuItem2.Text = "Options"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(283, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.QuitterToolStripMenuItem.Text = "&Quitter"
        '
        'GestionDesClientscontactsToolStripMenuItem
        '
        Me.GestionDesClientscontactsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeDesClientsToolStripMenuItem1, Me.ToolStripSeparator4, Me.ConsulterLesFichesClientsToolStripMenuItem, Me.NouveauClientToolStripMenuItem1})
        Me.GestionDesClientscontactsToolStripMenuItem.Name = "GestionDesClientscontactsToolStripMenuItem"
        Me.GestionDesClientscontactsToolStripMenuItem.Size = New System.Drawing.Size(110, 20)
        Me.GestionDesClientscontactsToolStripMenuItem.Text = "Gestion des Clients"
        '
        'ListeDesClientsToolStripMenuItem1
        '
        Me.ListeDesClientsToolStripMenuItem1.Name = "ListeDesClientsToolStripMenuItem1"
        Me.ListeDesClientsToolStripMenuItem1.Size = New System.Drawing.Size(211, 22)
        Me.ListeDesClientsToolStripMenuItem1.Text = "Liste des clients"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(208, 6)
        '
        'ConsulterLesFichesClientsToolStripMenuItem
        '
        Me.ConsulterLesFichesClientsToolStripMenuItem.Name = "ConsulterLesFichesClientsToolStripMenuItem"
        Me.ConsulterLesFichesClientsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ConsulterLesFichesClientsToolStripMenuItem.Text = "Consulter les fiches clients"
        '
        'NouveauClientToolStripMenuItem1
        '
        Me.NouveauClientToolStripMenuItem1.Name = "NouveauClientToolStripMenuItem1"
        Me.NouveauClientToolStripMenuItem1.Size = New System.Drawing.Size(211, 22)
        Me.NouveauClientToolStripMenuItem1.Text = "Nouveau client"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AProposDeFreeGestionCommercialeToolStripMenuItem, Me.ToolStripSeparator5, Me.VisiterLeSiteDeLéditeurToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem4.Text = "?"
        '
        'AProposDeFreeGestionCommercialeToolStripMenuItem
        '
        Me.AProposDeFreeGestionCommercialeToolStripMenuItem.Name = "AProposDeFreeGestionCommercialeToolStripMenuItem"
        Me.AProposDeFreeGestionCommercialeToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.AProposDeFreeGestionCommercialeToolStripMenuItem.Text = "A Propos De Free Gestion Commerciale"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(268, 6)
        '
        'VisiterLeSiteDeLéditeurToolStripMenuItem
        '
        Me.VisiterLeSiteDeLéditeurToolStripMenuItem.Name = "VisiterLeSiteDeLéditeurToolStripMenuItem"
        Me.VisiterLeSiteDeLéditeurToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.VisiterLeSiteDeLéditeurToolStripMenuItem.Text = "Visiter le site de l'éditeur"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton1.Text = "Accueil"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeDesClientsToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.NouveauClientToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(71, 22)
        Me.ToolStripSplitButton1.Text = "Clients"
        '
        'ListeDesClientsToolStripMenuItem
        '
        Me.ListeDesClientsToolStripMenuItem.Name = "ListeDesClientsToolStripMenuItem"
        Me.ListeDesClientsToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ListeDesClientsToolStripMenuItem.Text = "Liste des clients"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(226, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItem1.Text = "Consultation des fiches clients"
        '
        'NouveauClientToolStripMenuItem
        '
        Me.NouveauClientToolStripMenuItem.Name = "NouveauClientToolStripMenuItem"
        Me.NouveauClientToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.NouveauClientToolStripMenuItem.Text = "Nouveau Client"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsEtatApplication, Me.tsEtatUC})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsEtatApplication
        '
        Me.tsEtatApplication.AutoSize = False
        Me.tsEtatApplication.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsEtatApplication.Margin = New System.Windows.Forms.Padding(2, 3, 0, 2)
        Me.tsEtatApplication.Name = "tsEtatApplication"
        Me.tsEtatApplication.Size = New System.Drawing.Size(190, 17)
        Me.tsEtatApplication.Text = "Prêt"
        Me.tsEtatApplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsEtatUC
        '
        Me.tsEtatUC.Name = "tsEtatUC"
        Me.tsEtatUC.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(792, 495)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 49)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(792, 495)
        Me.ToolStripContainer1.TabIndex = 3
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ListeDesClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents NouveauClientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEtatApplication As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsEtatUC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GestionDesClientscontactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesClientsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConsulterLesFichesClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauClientToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposDeFreeGestionCommercialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VisiterLeSiteDeLéditeurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
