<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFICHE_CONTACT
    Inherits System.Windows.Forms.UserControl

    'UserControl1 remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Dim Code_contactLabel As System.Windows.Forms.Label
        Dim Code_clientLabel As System.Windows.Forms.Label
        Dim Type_contactLabel As System.Windows.Forms.Label
        Dim Genre_contactLabel As System.Windows.Forms.Label
        Dim Fonction_contactLabel As System.Windows.Forms.Label
        Dim Nom_contactLabel As System.Windows.Forms.Label
        Dim Prenom_contactLabel As System.Windows.Forms.Label
        Dim Addresse_contactLabel As System.Windows.Forms.Label
        Dim Addresse2_contactLabel As System.Windows.Forms.Label
        Dim Ville_contactLabel As System.Windows.Forms.Label
        Dim Codepostal_contactLabel As System.Windows.Forms.Label
        Dim Pays_contactLabel As System.Windows.Forms.Label
        Dim Email_contactLabel As System.Windows.Forms.Label
        Dim Telephone_contactLabel As System.Windows.Forms.Label
        Dim Portable_contactLabel As System.Windows.Forms.Label
        Dim Fax_contactLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFICHE_CONTACT))
        Me.GESTION_COMMERCIALEDataSet = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
        Me.CONTACTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CONTACTTableAdapter = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.CONTACTTableAdapter
        Me.CONTACTBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Code_contactLabel1 = New System.Windows.Forms.Label
        Me.Code_clientLabel1 = New System.Windows.Forms.Label
        Me.Type_contactComboBox = New System.Windows.Forms.ComboBox
        Me.Genre_contactComboBox = New System.Windows.Forms.ComboBox
        Me.Fonction_contactComboBox = New System.Windows.Forms.ComboBox
        Me.Nom_contactTextBox = New System.Windows.Forms.TextBox
        Me.Prenom_contactTextBox = New System.Windows.Forms.TextBox
        Me.Addresse_contactTextBox = New System.Windows.Forms.TextBox
        Me.Addresse2_contactTextBox = New System.Windows.Forms.TextBox
        Me.Ville_contactTextBox = New System.Windows.Forms.TextBox
        Me.Codepostal_contactTextBox = New System.Windows.Forms.TextBox
        Me.Pays_contactTextBox = New System.Windows.Forms.TextBox
        Me.Email_contactTextBox = New System.Windows.Forms.TextBox
        Me.Telephone_contactTextBox = New System.Windows.Forms.TextBox
        Me.Portable_contactTextBox = New System.Windows.Forms.TextBox
        Me.Fax_contactTextBox = New System.Windows.Forms.TextBox
        Me.CLIENTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblErreur = New System.Windows.Forms.Label
        Code_contactLabel = New System.Windows.Forms.Label
        Code_clientLabel = New System.Windows.Forms.Label
        Type_contactLabel = New System.Windows.Forms.Label
        Genre_contactLabel = New System.Windows.Forms.Label
        Fonction_contactLabel = New System.Windows.Forms.Label
        Nom_contactLabel = New System.Windows.Forms.Label
        Prenom_contactLabel = New System.Windows.Forms.Label
        Addresse_contactLabel = New System.Windows.Forms.Label
        Addresse2_contactLabel = New System.Windows.Forms.Label
        Ville_contactLabel = New System.Windows.Forms.Label
        Codepostal_contactLabel = New System.Windows.Forms.Label
        Pays_contactLabel = New System.Windows.Forms.Label
        Email_contactLabel = New System.Windows.Forms.Label
        Telephone_contactLabel = New System.Windows.Forms.Label
        Portable_contactLabel = New System.Windows.Forms.Label
        Fax_contactLabel = New System.Windows.Forms.Label
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONTACTBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CONTACTBindingNavigator.SuspendLayout()
        CType(Me.CLIENTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Code_contactLabel
        '
        Code_contactLabel.AutoSize = True
        Code_contactLabel.Location = New System.Drawing.Point(36, 39)
        Code_contactLabel.Name = "Code_contactLabel"
        Code_contactLabel.Size = New System.Drawing.Size(73, 13)
        Code_contactLabel.TabIndex = 1
        Code_contactLabel.Text = "code contact:"
        '
        'Code_clientLabel
        '
        Code_clientLabel.AutoSize = True
        Code_clientLabel.Location = New System.Drawing.Point(303, 39)
        Code_clientLabel.Name = "Code_clientLabel"
        Code_clientLabel.Size = New System.Drawing.Size(62, 13)
        Code_clientLabel.TabIndex = 3
        Code_clientLabel.Text = "code client:"
        '
        'Type_contactLabel
        '
        Type_contactLabel.AutoSize = True
        Type_contactLabel.Location = New System.Drawing.Point(86, 70)
        Type_contactLabel.Name = "Type_contactLabel"
        Type_contactLabel.Size = New System.Drawing.Size(69, 13)
        Type_contactLabel.TabIndex = 5
        Type_contactLabel.Text = "type contact:"
        '
        'Genre_contactLabel
        '
        Genre_contactLabel.AutoSize = True
        Genre_contactLabel.Location = New System.Drawing.Point(86, 97)
        Genre_contactLabel.Name = "Genre_contactLabel"
        Genre_contactLabel.Size = New System.Drawing.Size(76, 13)
        Genre_contactLabel.TabIndex = 7
        Genre_contactLabel.Text = "genre contact:"
        '
        'Fonction_contactLabel
        '
        Fonction_contactLabel.AutoSize = True
        Fonction_contactLabel.Location = New System.Drawing.Point(86, 124)
        Fonction_contactLabel.Name = "Fonction_contactLabel"
        Fonction_contactLabel.Size = New System.Drawing.Size(87, 13)
        Fonction_contactLabel.TabIndex = 9
        Fonction_contactLabel.Text = "fonction contact:"
        '
        'Nom_contactLabel
        '
        Nom_contactLabel.AutoSize = True
        Nom_contactLabel.Location = New System.Drawing.Point(86, 155)
        Nom_contactLabel.Name = "Nom_contactLabel"
        Nom_contactLabel.Size = New System.Drawing.Size(69, 13)
        Nom_contactLabel.TabIndex = 11
        Nom_contactLabel.Text = "nom contact:"
        '
        'Prenom_contactLabel
        '
        Prenom_contactLabel.AutoSize = True
        Prenom_contactLabel.Location = New System.Drawing.Point(86, 181)
        Prenom_contactLabel.Name = "Prenom_contactLabel"
        Prenom_contactLabel.Size = New System.Drawing.Size(84, 13)
        Prenom_contactLabel.TabIndex = 13
        Prenom_contactLabel.Text = "prenom contact:"
        '
        'Addresse_contactLabel
        '
        Addresse_contactLabel.AutoSize = True
        Addresse_contactLabel.Location = New System.Drawing.Point(57, 207)
        Addresse_contactLabel.Name = "Addresse_contactLabel"
        Addresse_contactLabel.Size = New System.Drawing.Size(92, 13)
        Addresse_contactLabel.TabIndex = 15
        Addresse_contactLabel.Text = "addresse contact:"
        '
        'Addresse2_contactLabel
        '
        Addresse2_contactLabel.AutoSize = True
        Addresse2_contactLabel.Location = New System.Drawing.Point(57, 233)
        Addresse2_contactLabel.Name = "Addresse2_contactLabel"
        Addresse2_contactLabel.Size = New System.Drawing.Size(98, 13)
        Addresse2_contactLabel.TabIndex = 17
        Addresse2_contactLabel.Text = "addresse2 contact:"
        '
        'Ville_contactLabel
        '
        Ville_contactLabel.AutoSize = True
        Ville_contactLabel.Location = New System.Drawing.Point(295, 259)
        Ville_contactLabel.Name = "Ville_contactLabel"
        Ville_contactLabel.Size = New System.Drawing.Size(67, 13)
        Ville_contactLabel.TabIndex = 19
        Ville_contactLabel.Text = "ville contact:"
        '
        'Codepostal_contactLabel
        '
        Codepostal_contactLabel.AutoSize = True
        Codepostal_contactLabel.Location = New System.Drawing.Point(57, 262)
        Codepostal_contactLabel.Name = "Codepostal_contactLabel"
        Codepostal_contactLabel.Size = New System.Drawing.Size(101, 13)
        Codepostal_contactLabel.TabIndex = 21
        Codepostal_contactLabel.Text = "codepostal contact:"
        '
        'Pays_contactLabel
        '
        Pays_contactLabel.AutoSize = True
        Pays_contactLabel.Location = New System.Drawing.Point(294, 285)
        Pays_contactLabel.Name = "Pays_contactLabel"
        Pays_contactLabel.Size = New System.Drawing.Size(71, 13)
        Pays_contactLabel.TabIndex = 23
        Pays_contactLabel.Text = "pays contact:"
        '
        'Email_contactLabel
        '
        Email_contactLabel.AutoSize = True
        Email_contactLabel.Location = New System.Drawing.Point(178, 317)
        Email_contactLabel.Name = "Email_contactLabel"
        Email_contactLabel.Size = New System.Drawing.Size(73, 13)
        Email_contactLabel.TabIndex = 25
        Email_contactLabel.Text = "email contact:"
        '
        'Telephone_contactLabel
        '
        Telephone_contactLabel.AutoSize = True
        Telephone_contactLabel.Location = New System.Drawing.Point(178, 343)
        Telephone_contactLabel.Name = "Telephone_contactLabel"
        Telephone_contactLabel.Size = New System.Drawing.Size(96, 13)
        Telephone_contactLabel.TabIndex = 27
        Telephone_contactLabel.Text = "telephone contact:"
        '
        'Portable_contactLabel
        '
        Portable_contactLabel.AutoSize = True
        Portable_contactLabel.Location = New System.Drawing.Point(178, 369)
        Portable_contactLabel.Name = "Portable_contactLabel"
        Portable_contactLabel.Size = New System.Drawing.Size(87, 13)
        Portable_contactLabel.TabIndex = 29
        Portable_contactLabel.Text = "portable contact:"
        '
        'Fax_contactLabel
        '
        Fax_contactLabel.AutoSize = True
        Fax_contactLabel.Location = New System.Drawing.Point(178, 395)
        Fax_contactLabel.Name = "Fax_contactLabel"
        Fax_contactLabel.Size = New System.Drawing.Size(63, 13)
        Fax_contactLabel.TabIndex = 31
        Fax_contactLabel.Text = "fax contact:"
        '
        'GESTION_COMMERCIALEDataSet
        '
        Me.GESTION_COMMERCIALEDataSet.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.GESTION_COMMERCIALEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CONTACTBindingSource
        '
        Me.CONTACTBindingSource.DataMember = "CONTACT"
        Me.CONTACTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
        '
        'CONTACTTableAdapter
        '
        Me.CONTACTTableAdapter.ClearBeforeFill = True
        '
        'CONTACTBindingNavigator
        '
        Me.CONTACTBindingNavigator.AddNewItem = Nothing
        Me.CONTACTBindingNavigator.BindingSource = Me.CONTACTBindingSource
        Me.CONTACTBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.CONTACTBindingNavigator.DeleteItem = Nothing
        Me.CONTACTBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.tsSauvegarder, Me.tsAnnuler})
        Me.CONTACTBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CONTACTBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.CONTACTBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.CONTACTBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.CONTACTBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.CONTACTBindingNavigator.Name = "CONTACTBindingNavigator"
        Me.CONTACTBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.CONTACTBindingNavigator.Size = New System.Drawing.Size(592, 25)
        Me.CONTACTBindingNavigator.TabIndex = 0
        Me.CONTACTBindingNavigator.Text = "BindingNavigator1"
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
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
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
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'Code_contactLabel1
        '
        Me.Code_contactLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "code_contact", True))
        Me.Code_contactLabel1.Location = New System.Drawing.Point(143, 39)
        Me.Code_contactLabel1.Name = "Code_contactLabel1"
        Me.Code_contactLabel1.Size = New System.Drawing.Size(154, 23)
        Me.Code_contactLabel1.TabIndex = 2
        '
        'Code_clientLabel1
        '
        Me.Code_clientLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "code_client", True))
        Me.Code_clientLabel1.Location = New System.Drawing.Point(410, 39)
        Me.Code_clientLabel1.Name = "Code_clientLabel1"
        Me.Code_clientLabel1.Size = New System.Drawing.Size(132, 23)
        Me.Code_clientLabel1.TabIndex = 4
        '
        'Type_contactComboBox
        '
        Me.Type_contactComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "type_contact", True))
        Me.Type_contactComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Type_contactComboBox.FormattingEnabled = True
        Me.Type_contactComboBox.Location = New System.Drawing.Point(193, 67)
        Me.Type_contactComboBox.Name = "Type_contactComboBox"
        Me.Type_contactComboBox.Size = New System.Drawing.Size(210, 21)
        Me.Type_contactComboBox.TabIndex = 6
        '
        'Genre_contactComboBox
        '
        Me.Genre_contactComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "genre_contact", True))
        Me.Genre_contactComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Genre_contactComboBox.FormattingEnabled = True
        Me.Genre_contactComboBox.Location = New System.Drawing.Point(193, 94)
        Me.Genre_contactComboBox.Name = "Genre_contactComboBox"
        Me.Genre_contactComboBox.Size = New System.Drawing.Size(210, 21)
        Me.Genre_contactComboBox.TabIndex = 8
        '
        'Fonction_contactComboBox
        '
        Me.Fonction_contactComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "fonction_contact", True))
        Me.Fonction_contactComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fonction_contactComboBox.FormattingEnabled = True
        Me.Fonction_contactComboBox.Location = New System.Drawing.Point(193, 121)
        Me.Fonction_contactComboBox.Name = "Fonction_contactComboBox"
        Me.Fonction_contactComboBox.Size = New System.Drawing.Size(210, 21)
        Me.Fonction_contactComboBox.TabIndex = 10
        '
        'Nom_contactTextBox
        '
        Me.Nom_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "nom_contact", True))
        Me.Nom_contactTextBox.Location = New System.Drawing.Point(193, 152)
        Me.Nom_contactTextBox.Name = "Nom_contactTextBox"
        Me.Nom_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Nom_contactTextBox.TabIndex = 12
        '
        'Prenom_contactTextBox
        '
        Me.Prenom_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "prenom_contact", True))
        Me.Prenom_contactTextBox.Location = New System.Drawing.Point(193, 178)
        Me.Prenom_contactTextBox.Name = "Prenom_contactTextBox"
        Me.Prenom_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Prenom_contactTextBox.TabIndex = 14
        '
        'Addresse_contactTextBox
        '
        Me.Addresse_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "addresse_contact", True))
        Me.Addresse_contactTextBox.Location = New System.Drawing.Point(164, 204)
        Me.Addresse_contactTextBox.Name = "Addresse_contactTextBox"
        Me.Addresse_contactTextBox.Size = New System.Drawing.Size(331, 20)
        Me.Addresse_contactTextBox.TabIndex = 16
        '
        'Addresse2_contactTextBox
        '
        Me.Addresse2_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "addresse2_contact", True))
        Me.Addresse2_contactTextBox.Location = New System.Drawing.Point(164, 230)
        Me.Addresse2_contactTextBox.Name = "Addresse2_contactTextBox"
        Me.Addresse2_contactTextBox.Size = New System.Drawing.Size(331, 20)
        Me.Addresse2_contactTextBox.TabIndex = 18
        '
        'Ville_contactTextBox
        '
        Me.Ville_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "ville_contact", True))
        Me.Ville_contactTextBox.Location = New System.Drawing.Point(402, 256)
        Me.Ville_contactTextBox.Name = "Ville_contactTextBox"
        Me.Ville_contactTextBox.Size = New System.Drawing.Size(140, 20)
        Me.Ville_contactTextBox.TabIndex = 20
        '
        'Codepostal_contactTextBox
        '
        Me.Codepostal_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "codepostal_contact", True))
        Me.Codepostal_contactTextBox.Location = New System.Drawing.Point(164, 259)
        Me.Codepostal_contactTextBox.Name = "Codepostal_contactTextBox"
        Me.Codepostal_contactTextBox.Size = New System.Drawing.Size(125, 20)
        Me.Codepostal_contactTextBox.TabIndex = 22
        '
        'Pays_contactTextBox
        '
        Me.Pays_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "pays_contact", True))
        Me.Pays_contactTextBox.Location = New System.Drawing.Point(402, 282)
        Me.Pays_contactTextBox.Name = "Pays_contactTextBox"
        Me.Pays_contactTextBox.Size = New System.Drawing.Size(140, 20)
        Me.Pays_contactTextBox.TabIndex = 24
        '
        'Email_contactTextBox
        '
        Me.Email_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "email_contact", True))
        Me.Email_contactTextBox.Location = New System.Drawing.Point(285, 314)
        Me.Email_contactTextBox.Name = "Email_contactTextBox"
        Me.Email_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Email_contactTextBox.TabIndex = 26
        '
        'Telephone_contactTextBox
        '
        Me.Telephone_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "telephone_contact", True))
        Me.Telephone_contactTextBox.Location = New System.Drawing.Point(285, 340)
        Me.Telephone_contactTextBox.Name = "Telephone_contactTextBox"
        Me.Telephone_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Telephone_contactTextBox.TabIndex = 28
        '
        'Portable_contactTextBox
        '
        Me.Portable_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "portable_contact", True))
        Me.Portable_contactTextBox.Location = New System.Drawing.Point(285, 366)
        Me.Portable_contactTextBox.Name = "Portable_contactTextBox"
        Me.Portable_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Portable_contactTextBox.TabIndex = 30
        '
        'Fax_contactTextBox
        '
        Me.Fax_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CONTACTBindingSource, "fax_contact", True))
        Me.Fax_contactTextBox.Location = New System.Drawing.Point(285, 392)
        Me.Fax_contactTextBox.Name = "Fax_contactTextBox"
        Me.Fax_contactTextBox.Size = New System.Drawing.Size(210, 20)
        Me.Fax_contactTextBox.TabIndex = 32
        '
        'CLIENTBindingSource
        '
        Me.CLIENTBindingSource.DataMember = "CLIENT"
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(409, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 21)
        Me.Button5.TabIndex = 46
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(409, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 47
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(409, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 21)
        Me.Button2.TabIndex = 48
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblErreur
        '
        Me.lblErreur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErreur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErreur.Location = New System.Drawing.Point(26, 427)
        Me.lblErreur.Name = "lblErreur"
        Me.lblErreur.Size = New System.Drawing.Size(547, 65)
        Me.lblErreur.TabIndex = 50
        '
        'ucFICHE_CONTACT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblErreur)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Code_contactLabel)
        Me.Controls.Add(Me.Code_contactLabel1)
        Me.Controls.Add(Code_clientLabel)
        Me.Controls.Add(Me.Code_clientLabel1)
        Me.Controls.Add(Type_contactLabel)
        Me.Controls.Add(Me.Type_contactComboBox)
        Me.Controls.Add(Genre_contactLabel)
        Me.Controls.Add(Me.Genre_contactComboBox)
        Me.Controls.Add(Fonction_contactLabel)
        Me.Controls.Add(Me.Fonction_contactComboBox)
        Me.Controls.Add(Nom_contactLabel)
        Me.Controls.Add(Me.Nom_contactTextBox)
        Me.Controls.Add(Prenom_contactLabel)
        Me.Controls.Add(Me.Prenom_contactTextBox)
        Me.Controls.Add(Addresse_contactLabel)
        Me.Controls.Add(Me.Addresse_contactTextBox)
        Me.Controls.Add(Addresse2_contactLabel)
        Me.Controls.Add(Me.Addresse2_contactTextBox)
        Me.Controls.Add(Ville_contactLabel)
        Me.Controls.Add(Me.Ville_contactTextBox)
        Me.Controls.Add(Codepostal_contactLabel)
        Me.Controls.Add(Me.Codepostal_contactTextBox)
        Me.Controls.Add(Pays_contactLabel)
        Me.Controls.Add(Me.Pays_contactTextBox)
        Me.Controls.Add(Email_contactLabel)
        Me.Controls.Add(Me.Email_contactTextBox)
        Me.Controls.Add(Telephone_contactLabel)
        Me.Controls.Add(Me.Telephone_contactTextBox)
        Me.Controls.Add(Portable_contactLabel)
        Me.Controls.Add(Me.Portable_contactTextBox)
        Me.Controls.Add(Fax_contactLabel)
        Me.Controls.Add(Me.Fax_contactTextBox)
        Me.Controls.Add(Me.CONTACTBindingNavigator)
        Me.Name = "ucFICHE_CONTACT"
        Me.Size = New System.Drawing.Size(592, 555)
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONTACTBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CONTACTBindingNavigator.ResumeLayout(False)
        Me.CONTACTBindingNavigator.PerformLayout()
        CType(Me.CLIENTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GESTION_COMMERCIALEDataSet As FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
    Friend WithEvents CONTACTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CONTACTTableAdapter As FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.CONTACTTableAdapter
    Friend WithEvents CONTACTBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Code_contactLabel1 As System.Windows.Forms.Label
    Friend WithEvents Code_clientLabel1 As System.Windows.Forms.Label
    Friend WithEvents Type_contactComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Genre_contactComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Fonction_contactComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Nom_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Prenom_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Addresse_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Addresse2_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Ville_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Codepostal_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Pays_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Email_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Telephone_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Portable_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Fax_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSauvegarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAnnuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CLIENTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblErreur As System.Windows.Forms.Label

End Class
