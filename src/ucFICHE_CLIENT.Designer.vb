<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFICHE_CLIENT
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Dim Code_clientLabel As System.Windows.Forms.Label
        Dim Type_clientLabel As System.Windows.Forms.Label
        Dim Categorie_clientLabel As System.Windows.Forms.Label
        Dim Nom_clientLabel As System.Windows.Forms.Label
        Dim Addresse_clientLabel As System.Windows.Forms.Label
        Dim Code_postal_clientLabel As System.Windows.Forms.Label
        Dim Ville_clientLabel As System.Windows.Forms.Label
        Dim Telephone_clientLabel As System.Windows.Forms.Label
        Dim Portable_clientLabel As System.Windows.Forms.Label
        Dim Fax_clientLabel As System.Windows.Forms.Label
        Dim Site_web_clientLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFICHE_CLIENT))
        Me.GESTION_COMMERCIALEDataSet = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
        Me.CLIENTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CONTACTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CLIENTBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsSauvegarder = New System.Windows.Forms.ToolStripButton
        Me.tsAnnuler = New System.Windows.Forms.ToolStripButton
        Me.Code_clientLabel1 = New System.Windows.Forms.Label
        Me.Type_clientComboBox = New System.Windows.Forms.ComboBox
        Me.Categorie_clientComboBox = New System.Windows.Forms.ComboBox
        Me.Nom_clientTextBox = New System.Windows.Forms.TextBox
        Me.Addresse_clientTextBox = New System.Windows.Forms.TextBox
        Me.Code_postal_clientTextBox = New System.Windows.Forms.TextBox
        Me.Ville_clientTextBox = New System.Windows.Forms.TextBox
        Me.Telephone_clientTextBox = New System.Windows.Forms.TextBox
        Me.Portable_clientTextBox = New System.Windows.Forms.TextBox
        Me.Fax_clientTextBox = New System.Windows.Forms.TextBox
        Me.Site_web_clientTextBox = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.grpContacts = New System.Windows.Forms.GroupBox
        Me.CONTACTDataGridView = New System.Windows.Forms.DataGridView
        Me.btnConsulterContact = New System.Windows.Forms.Button
        Me.btnModifierContact = New System.Windows.Forms.Button
        Me.btnNouveauContact = New System.Windows.Forms.Button
        Me.lblErreur = New System.Windows.Forms.Label
        Code_clientLabel = New System.Windows.Forms.Label
        Type_clientLabel = New System.Windows.Forms.Label
        Categorie_clientLabel = New System.Windows.Forms.Label
        Nom_clientLabel = New System.Windows.Forms.Label
        Addresse_clientLabel = New System.Windows.Forms.Label
        Code_postal_clientLabel = New System.Windows.Forms.Label
        Ville_clientLabel = New System.Windows.Forms.Label
        Telephone_clientLabel = New System.Windows.Forms.Label
        Portable_clientLabel = New System.Windows.Forms.Label
        Fax_clientLabel = New System.Windows.Forms.Label
        Site_web_clientLabel = New System.Windows.Forms.Label
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CLIENTBindingNavigator.SuspendLayout()
        Me.grpContacts.SuspendLayout()
        CType(Me.CONTACTDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Code_clientLabel
        '
        Code_clientLabel.AutoSize = True
        Code_clientLabel.Location = New System.Drawing.Point(36, 42)
        Code_clientLabel.Name = "Code_clientLabel"
        Code_clientLabel.TabIndex = 1
        Code_clientLabel.Text = "code client:"
        '
        'Type_clientLabel
        '
        Type_clientLabel.AutoSize = True
        Type_clientLabel.Location = New System.Drawing.Point(36, 66)
        Type_clientLabel.Name = "Type_clientLabel"
        Type_clientLabel.TabIndex = 3
        Type_clientLabel.Text = "type client:"
        '
        'Categorie_clientLabel
        '
        Categorie_clientLabel.AutoSize = True
        Categorie_clientLabel.Location = New System.Drawing.Point(36, 90)
        Categorie_clientLabel.Name = "Categorie_clientLabel"
        Categorie_clientLabel.TabIndex = 5
        Categorie_clientLabel.Text = "categorie client:"
        '
        'Nom_clientLabel
        '
        Nom_clientLabel.AutoSize = True
        Nom_clientLabel.Location = New System.Drawing.Point(36, 114)
        Nom_clientLabel.Name = "Nom_clientLabel"
        Nom_clientLabel.TabIndex = 7
        Nom_clientLabel.Text = "nom client:"
        '
        'Addresse_clientLabel
        '
        Addresse_clientLabel.AutoSize = True
        Addresse_clientLabel.Location = New System.Drawing.Point(36, 138)
        Addresse_clientLabel.Name = "Addresse_clientLabel"
        Addresse_clientLabel.TabIndex = 9
        Addresse_clientLabel.Text = "addresse client:"
        '
        'Code_postal_clientLabel
        '
        Code_postal_clientLabel.AutoSize = True
        Code_postal_clientLabel.Location = New System.Drawing.Point(36, 162)
        Code_postal_clientLabel.Name = "Code_postal_clientLabel"
        Code_postal_clientLabel.TabIndex = 11
        Code_postal_clientLabel.Text = "code postal client:"
        '
        'Ville_clientLabel
        '
        Ville_clientLabel.AutoSize = True
        Ville_clientLabel.Location = New System.Drawing.Point(36, 186)
        Ville_clientLabel.Name = "Ville_clientLabel"
        Ville_clientLabel.TabIndex = 13
        Ville_clientLabel.Text = "ville client:"
        '
        'Telephone_clientLabel
        '
        Telephone_clientLabel.AutoSize = True
        Telephone_clientLabel.Location = New System.Drawing.Point(36, 210)
        Telephone_clientLabel.Name = "Telephone_clientLabel"
        Telephone_clientLabel.TabIndex = 15
        Telephone_clientLabel.Text = "telephone client:"
        '
        'Portable_clientLabel
        '
        Portable_clientLabel.AutoSize = True
        Portable_clientLabel.Location = New System.Drawing.Point(36, 234)
        Portable_clientLabel.Name = "Portable_clientLabel"
        Portable_clientLabel.TabIndex = 17
        Portable_clientLabel.Text = "portable client:"
        '
        'Fax_clientLabel
        '
        Fax_clientLabel.AutoSize = True
        Fax_clientLabel.Location = New System.Drawing.Point(36, 258)
        Fax_clientLabel.Name = "Fax_clientLabel"
        Fax_clientLabel.TabIndex = 19
        Fax_clientLabel.Text = "fax client:"
        '
        'Site_web_clientLabel
        '
        Site_web_clientLabel.AutoSize = True
        Site_web_clientLabel.Location = New System.Drawing.Point(36, 282)
        Site_web_clientLabel.Name = "Site_web_clientLabel"
        Site_web_clientLabel.TabIndex = 21
        Site_web_clientLabel.Text = "site web client:"
        '
        'GESTION_COMMERCIALEDataSet
        '
        Me.GESTION_COMMERCIALEDataSet.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.GESTION_COMMERCIALEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CLIENTBindingSource
        '
        Me.CLIENTBindingSource.DataMember = "CLIENT"
        Me.CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
        '
        'CLIENTBindingNavigator
        '
        Me.CLIENTBindingNavigator.AddNewItem = Nothing
        Me.CLIENTBindingNavigator.BindingSource = Me.CLIENTBindingSource
        Me.CLIENTBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.CLIENTBindingNavigator.DeleteItem = Nothing
        Me.CLIENTBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.tsSauvegarder, Me.tsAnnuler})
        Me.CLIENTBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CLIENTBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.CLIENTBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.CLIENTBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.CLIENTBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.CLIENTBindingNavigator.Name = "CLIENTBindingNavigator"
        Me.CLIENTBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.CLIENTBindingNavigator.Size = New System.Drawing.Size(592, 25)
        Me.CLIENTBindingNavigator.TabIndex = 0
        Me.CLIENTBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Nombre total d'éléments"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Placer en premier"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Déplacer vers le haut"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Déplacer vers le bas"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Placer en dernier"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Position actuelle"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButton1.Text = "Nouveau"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButton2.Text = "Supprimer"
        '
        'tsSauvegarder
        '
        Me.tsSauvegarder.Image = CType(resources.GetObject("tsSauvegarder.Image"), System.Drawing.Image)
        Me.tsSauvegarder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSauvegarder.Name = "tsSauvegarder"
        Me.tsSauvegarder.Size = New System.Drawing.Size(105, 22)
        Me.tsSauvegarder.Text = "Mise à jour Base"
        '
        'tsAnnuler
        '
        Me.tsAnnuler.Image = CType(resources.GetObject("tsAnnuler.Image"), System.Drawing.Image)
        Me.tsAnnuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAnnuler.Name = "tsAnnuler"
        Me.tsAnnuler.Size = New System.Drawing.Size(64, 22)
        Me.tsAnnuler.Text = "Annuler"
        '
        'Code_clientLabel1
        '
        Me.Code_clientLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "code_client", True))
        Me.Code_clientLabel1.Location = New System.Drawing.Point(160, 42)
        Me.Code_clientLabel1.Name = "Code_clientLabel1"
        Me.Code_clientLabel1.Size = New System.Drawing.Size(100, 20)
        Me.Code_clientLabel1.TabIndex = 2
        '
        'Type_clientComboBox
        '
        Me.Type_clientComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "type_client", True))
        Me.Type_clientComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Type_clientComboBox.FormattingEnabled = True
        Me.Type_clientComboBox.Location = New System.Drawing.Point(160, 63)
        Me.Type_clientComboBox.Name = "Type_clientComboBox"
        Me.Type_clientComboBox.Size = New System.Drawing.Size(210, 21)
        Me.Type_clientComboBox.TabIndex = 4
        '
        'Categorie_clientComboBox
        '
        Me.Categorie_clientComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "categorie_client", True))
        Me.Categorie_clientComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Categorie_clientComboBox.FormattingEnabled = True
        Me.Categorie_clientComboBox.Location = New System.Drawing.Point(160, 87)
        Me.Categorie_clientComboBox.Name = "Categorie_clientComboBox"
        Me.Categorie_clientComboBox.Size = New System.Drawing.Size(210, 21)
        Me.Categorie_clientComboBox.TabIndex = 6
        '
        'Nom_clientTextBox
        '
        Me.Nom_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "nom_client", True))
        Me.Nom_clientTextBox.Location = New System.Drawing.Point(160, 111)
        Me.Nom_clientTextBox.Name = "Nom_clientTextBox"
        Me.Nom_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Nom_clientTextBox.TabIndex = 8
        '
        'Addresse_clientTextBox
        '
        Me.Addresse_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "addresse_client", True))
        Me.Addresse_clientTextBox.Location = New System.Drawing.Point(160, 135)
        Me.Addresse_clientTextBox.Name = "Addresse_clientTextBox"
        Me.Addresse_clientTextBox.Size = New System.Drawing.Size(331, 21)
        Me.Addresse_clientTextBox.TabIndex = 10
        '
        'Code_postal_clientTextBox
        '
        Me.Code_postal_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "code_postal_client", True))
        Me.Code_postal_clientTextBox.Location = New System.Drawing.Point(160, 159)
        Me.Code_postal_clientTextBox.Name = "Code_postal_clientTextBox"
        Me.Code_postal_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Code_postal_clientTextBox.TabIndex = 12
        '
        'Ville_clientTextBox
        '
        Me.Ville_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "ville_client", True))
        Me.Ville_clientTextBox.Location = New System.Drawing.Point(160, 183)
        Me.Ville_clientTextBox.Name = "Ville_clientTextBox"
        Me.Ville_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Ville_clientTextBox.TabIndex = 14
        '
        'Telephone_clientTextBox
        '
        Me.Telephone_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "telephone_client", True))
        Me.Telephone_clientTextBox.Location = New System.Drawing.Point(160, 207)
        Me.Telephone_clientTextBox.Name = "Telephone_clientTextBox"
        Me.Telephone_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Telephone_clientTextBox.TabIndex = 16
        '
        'Portable_clientTextBox
        '
        Me.Portable_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "portable_client", True))
        Me.Portable_clientTextBox.Location = New System.Drawing.Point(160, 231)
        Me.Portable_clientTextBox.Name = "Portable_clientTextBox"
        Me.Portable_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Portable_clientTextBox.TabIndex = 18
        '
        'Fax_clientTextBox
        '
        Me.Fax_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "fax_client", True))
        Me.Fax_clientTextBox.Location = New System.Drawing.Point(160, 255)
        Me.Fax_clientTextBox.Name = "Fax_clientTextBox"
        Me.Fax_clientTextBox.Size = New System.Drawing.Size(210, 21)
        Me.Fax_clientTextBox.TabIndex = 20
        '
        'Site_web_clientTextBox
        '
        Me.Site_web_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CLIENTBindingSource, "site_web_client", True))
        Me.Site_web_clientTextBox.Location = New System.Drawing.Point(160, 279)
        Me.Site_web_clientTextBox.Name = "Site_web_clientTextBox"
        Me.Site_web_clientTextBox.Size = New System.Drawing.Size(331, 21)
        Me.Site_web_clientTextBox.TabIndex = 22
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(376, 63)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 21)
        Me.Button5.TabIndex = 24
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 87)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grpContacts
        '
        Me.grpContacts.Controls.Add(Me.CONTACTDataGridView)
        Me.grpContacts.Controls.Add(Me.btnConsulterContact)
        Me.grpContacts.Controls.Add(Me.btnModifierContact)
        Me.grpContacts.Controls.Add(Me.btnNouveauContact)
        Me.grpContacts.Location = New System.Drawing.Point(26, 310)
        Me.grpContacts.Name = "grpContacts"
        Me.grpContacts.Size = New System.Drawing.Size(547, 165)
        Me.grpContacts.TabIndex = 26
        Me.grpContacts.TabStop = False
        Me.grpContacts.Text = "Contacts"
        '
        'CONTACTDataGridView
        '
        Me.CONTACTDataGridView.AllowUserToAddRows = False
        Me.CONTACTDataGridView.AllowUserToDeleteRows = False
        Me.CONTACTDataGridView.Location = New System.Drawing.Point(6, 19)
        Me.CONTACTDataGridView.Name = "CONTACTDataGridView"
        Me.CONTACTDataGridView.ReadOnly = True
        Me.CONTACTDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CONTACTDataGridView.Size = New System.Drawing.Size(535, 107)
        Me.CONTACTDataGridView.TabIndex = 0
        '
        'btnConsulterContact
        '
        Me.btnConsulterContact.Location = New System.Drawing.Point(6, 132)
        Me.btnConsulterContact.Name = "btnConsulterContact"
        Me.btnConsulterContact.Size = New System.Drawing.Size(100, 23)
        Me.btnConsulterContact.TabIndex = 1
        Me.btnConsulterContact.Text = "Consulter"
        Me.btnConsulterContact.UseVisualStyleBackColor = True
        '
        'btnModifierContact
        '
        Me.btnModifierContact.Location = New System.Drawing.Point(112, 132)
        Me.btnModifierContact.Name = "btnModifierContact"
        Me.btnModifierContact.Size = New System.Drawing.Size(100, 23)
        Me.btnModifierContact.TabIndex = 2
        Me.btnModifierContact.Text = "Modifier"
        Me.btnModifierContact.UseVisualStyleBackColor = True
        '
        'btnNouveauContact
        '
        Me.btnNouveauContact.Location = New System.Drawing.Point(218, 132)
        Me.btnNouveauContact.Name = "btnNouveauContact"
        Me.btnNouveauContact.Size = New System.Drawing.Size(100, 23)
        Me.btnNouveauContact.TabIndex = 3
        Me.btnNouveauContact.Text = "Nouveau contact"
        Me.btnNouveauContact.UseVisualStyleBackColor = True
        '
        'lblErreur
        '
        Me.lblErreur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErreur.Location = New System.Drawing.Point(420, 39)
        Me.lblErreur.Name = "lblErreur"
        Me.lblErreur.Size = New System.Drawing.Size(300, 90)
        Me.lblErreur.TabIndex = 27
        '
        'ucFICHE_CLIENT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblErreur)
        Me.Controls.Add(Me.grpContacts)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Code_clientLabel)
        Me.Controls.Add(Me.Code_clientLabel1)
        Me.Controls.Add(Type_clientLabel)
        Me.Controls.Add(Me.Type_clientComboBox)
        Me.Controls.Add(Categorie_clientLabel)
        Me.Controls.Add(Me.Categorie_clientComboBox)
        Me.Controls.Add(Nom_clientLabel)
        Me.Controls.Add(Me.Nom_clientTextBox)
        Me.Controls.Add(Addresse_clientLabel)
        Me.Controls.Add(Me.Addresse_clientTextBox)
        Me.Controls.Add(Code_postal_clientLabel)
        Me.Controls.Add(Me.Code_postal_clientTextBox)
        Me.Controls.Add(Ville_clientLabel)
        Me.Controls.Add(Me.Ville_clientTextBox)
        Me.Controls.Add(Telephone_clientLabel)
        Me.Controls.Add(Me.Telephone_clientTextBox)
        Me.Controls.Add(Portable_clientLabel)
        Me.Controls.Add(Me.Portable_clientTextBox)
        Me.Controls.Add(Fax_clientLabel)
        Me.Controls.Add(Me.Fax_clientTextBox)
        Me.Controls.Add(Site_web_clientLabel)
        Me.Controls.Add(Me.Site_web_clientTextBox)
        Me.Controls.Add(Me.CLIENTBindingNavigator)
        Me.Name = "ucFICHE_CLIENT"
        Me.Size = New System.Drawing.Size(592, 600)
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CLIENTBindingNavigator.ResumeLayout(False)
        Me.CLIENTBindingNavigator.PerformLayout()
        Me.grpContacts.ResumeLayout(False)
        CType(Me.CONTACTDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GESTION_COMMERCIALEDataSet As FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
    Friend WithEvents CLIENTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CONTACTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CLIENTBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSauvegarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAnnuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents Code_clientLabel1 As System.Windows.Forms.Label
    Friend WithEvents Type_clientComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Categorie_clientComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Nom_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Addresse_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Code_postal_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Ville_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Telephone_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Portable_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Fax_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Site_web_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grpContacts As System.Windows.Forms.GroupBox
    Friend WithEvents CONTACTDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btnConsulterContact As System.Windows.Forms.Button
    Friend WithEvents btnModifierContact As System.Windows.Forms.Button
    Friend WithEvents btnNouveauContact As System.Windows.Forms.Button
    Friend WithEvents lblErreur As System.Windows.Forms.Label

End Class
