<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFICHE_CATEGORIE_CLIENT
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Categorie_clientLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFICHE_CATEGORIE_CLIENT))
        Me.GESTION_COMMERCIALEDataSet = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
        Me.CATEGORIE_CLIENTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CATEGORIE_CLIENTTableAdapter = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.CATEGORIE_CLIENTTableAdapter
        Me.CATEGORIE_CLIENTBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.tsSauvegarder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsAnnuler = New System.Windows.Forms.ToolStripButton
        Me.Categorie_clientTextBox = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CATEGORIE_CLIENTDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblErreur = New System.Windows.Forms.Label
        Categorie_clientLabel = New System.Windows.Forms.Label
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIE_CLIENTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATEGORIE_CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CATEGORIE_CLIENTBindingNavigator.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.CATEGORIE_CLIENTDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Categorie_clientLabel
        '
        Categorie_clientLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Categorie_clientLabel.AutoSize = True
        Categorie_clientLabel.Location = New System.Drawing.Point(218, 164)
        Categorie_clientLabel.Name = "Categorie_clientLabel"
        Categorie_clientLabel.Size = New System.Drawing.Size(82, 13)
        Categorie_clientLabel.TabIndex = 1
        Categorie_clientLabel.Text = "categorie client:"
        '
        'GESTION_COMMERCIALEDataSet
        '
        Me.GESTION_COMMERCIALEDataSet.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.GESTION_COMMERCIALEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CATEGORIE_CLIENTBindingSource
        '
        Me.CATEGORIE_CLIENTBindingSource.DataMember = "CATEGORIE_CLIENT"
        Me.CATEGORIE_CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
        '
        'CATEGORIE_CLIENTTableAdapter
        '
        Me.CATEGORIE_CLIENTTableAdapter.ClearBeforeFill = True
        '
        'CATEGORIE_CLIENTBindingNavigator
        '
        Me.CATEGORIE_CLIENTBindingNavigator.AddNewItem = Nothing
        Me.CATEGORIE_CLIENTBindingNavigator.BindingSource = Me.CATEGORIE_CLIENTBindingSource
        Me.CATEGORIE_CLIENTBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.CATEGORIE_CLIENTBindingNavigator.DeleteItem = Nothing
        Me.CATEGORIE_CLIENTBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2, Me.tsSauvegarder, Me.ToolStripSeparator1, Me.tsAnnuler})
        Me.CATEGORIE_CLIENTBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CATEGORIE_CLIENTBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.CATEGORIE_CLIENTBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.CATEGORIE_CLIENTBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.CATEGORIE_CLIENTBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.CATEGORIE_CLIENTBindingNavigator.Name = "CATEGORIE_CLIENTBindingNavigator"
        Me.CATEGORIE_CLIENTBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.CATEGORIE_CLIENTBindingNavigator.Size = New System.Drawing.Size(566, 25)
        Me.CATEGORIE_CLIENTBindingNavigator.TabIndex = 0
        Me.CATEGORIE_CLIENTBindingNavigator.Text = "BindingNavigator1"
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
        'tsSauvegarder
        '
        Me.tsSauvegarder.Image = CType(resources.GetObject("tsSauvegarder.Image"), System.Drawing.Image)
        Me.tsSauvegarder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSauvegarder.Name = "tsSauvegarder"
        Me.tsSauvegarder.Size = New System.Drawing.Size(105, 22)
        Me.tsSauvegarder.Text = "Mise à jour Base"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsAnnuler
        '
        Me.tsAnnuler.Image = CType(resources.GetObject("tsAnnuler.Image"), System.Drawing.Image)
        Me.tsAnnuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAnnuler.Name = "tsAnnuler"
        Me.tsAnnuler.Size = New System.Drawing.Size(64, 22)
        Me.tsAnnuler.Text = "Annuler"
        '
        'Categorie_clientTextBox
        '
        Me.Categorie_clientTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Categorie_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CATEGORIE_CLIENTBindingSource, "categorie_client", True))
        Me.Categorie_clientTextBox.Location = New System.Drawing.Point(306, 161)
        Me.Categorie_clientTextBox.MaxLength = 1000
        Me.Categorie_clientTextBox.Name = "Categorie_clientTextBox"
        Me.Categorie_clientTextBox.Size = New System.Drawing.Size(223, 20)
        Me.Categorie_clientTextBox.TabIndex = 2
        Me.Categorie_clientTextBox.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.CATEGORIE_CLIENTDataGridView)
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 490)
        Me.Panel1.TabIndex = 5
        '
        'CATEGORIE_CLIENTDataGridView
        '
        Me.CATEGORIE_CLIENTDataGridView.AllowUserToAddRows = False
        Me.CATEGORIE_CLIENTDataGridView.AllowUserToDeleteRows = False
        Me.CATEGORIE_CLIENTDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CATEGORIE_CLIENTDataGridView.AutoGenerateColumns = False
        Me.CATEGORIE_CLIENTDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.CATEGORIE_CLIENTDataGridView.DataSource = Me.CATEGORIE_CLIENTBindingSource
        Me.CATEGORIE_CLIENTDataGridView.Location = New System.Drawing.Point(14, 14)
        Me.CATEGORIE_CLIENTDataGridView.Name = "CATEGORIE_CLIENTDataGridView"
        Me.CATEGORIE_CLIENTDataGridView.ReadOnly = True
        Me.CATEGORIE_CLIENTDataGridView.Size = New System.Drawing.Size(172, 450)
        Me.CATEGORIE_CLIENTDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "categorie_client"
        Me.DataGridViewTextBoxColumn1.HeaderText = "categorie_client"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'lblErreur
        '
        Me.lblErreur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErreur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErreur.Location = New System.Drawing.Point(206, 216)
        Me.lblErreur.Name = "lblErreur"
        Me.lblErreur.Size = New System.Drawing.Size(348, 103)
        Me.lblErreur.TabIndex = 53
        '
        'ucFICHE_CATEGORIE_CLIENT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblErreur)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Categorie_clientLabel)
        Me.Controls.Add(Me.Categorie_clientTextBox)
        Me.Controls.Add(Me.CATEGORIE_CLIENTBindingNavigator)
        Me.Name = "ucFICHE_CATEGORIE_CLIENT"
        Me.Size = New System.Drawing.Size(566, 512)
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIE_CLIENTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATEGORIE_CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CATEGORIE_CLIENTBindingNavigator.ResumeLayout(False)
        Me.CATEGORIE_CLIENTBindingNavigator.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.CATEGORIE_CLIENTDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GESTION_COMMERCIALEDataSet As FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
    Friend WithEvents CATEGORIE_CLIENTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CATEGORIE_CLIENTTableAdapter As FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.CATEGORIE_CLIENTTableAdapter
    Friend WithEvents CATEGORIE_CLIENTBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Categorie_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CATEGORIE_CLIENTDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSauvegarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsAnnuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblErreur As System.Windows.Forms.Label

End Class
