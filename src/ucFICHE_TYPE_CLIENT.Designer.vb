<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFICHE_TYPE_CLIENT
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
        Dim Type_clientLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFICHE_TYPE_CLIENT))
        Me.GESTION_COMMERCIALEDataSet = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
        Me.TYPE_CLIENTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TYPE_CLIENTTableAdapter = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.TYPE_CLIENTTableAdapter
        Me.TYPE_CLIENTBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Type_clientTextBox = New System.Windows.Forms.TextBox
        Me.TYPE_CLIENTDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblErreur = New System.Windows.Forms.Label
        Type_clientLabel = New System.Windows.Forms.Label
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TYPE_CLIENTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TYPE_CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TYPE_CLIENTBindingNavigator.SuspendLayout()
        CType(Me.TYPE_CLIENTDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Type_clientLabel
        '
        Type_clientLabel.AutoSize = True
        Type_clientLabel.Location = New System.Drawing.Point(206, 118)
        Type_clientLabel.Name = "Type_clientLabel"
        Type_clientLabel.Size = New System.Drawing.Size(58, 13)
        Type_clientLabel.TabIndex = 1
        Type_clientLabel.Text = "type client:"
        '
        'GESTION_COMMERCIALEDataSet
        '
        Me.GESTION_COMMERCIALEDataSet.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.GESTION_COMMERCIALEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TYPE_CLIENTBindingSource
        '
        Me.TYPE_CLIENTBindingSource.DataMember = "TYPE_CLIENT"
        Me.TYPE_CLIENTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
        '
        'TYPE_CLIENTTableAdapter
        '
        Me.TYPE_CLIENTTableAdapter.ClearBeforeFill = True
        '
        'TYPE_CLIENTBindingNavigator
        '
        Me.TYPE_CLIENTBindingNavigator.AddNewItem = Nothing
        Me.TYPE_CLIENTBindingNavigator.BindingSource = Me.TYPE_CLIENTBindingSource
        Me.TYPE_CLIENTBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TYPE_CLIENTBindingNavigator.DeleteItem = Nothing
        Me.TYPE_CLIENTBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2, Me.tsSauvegarder, Me.ToolStripSeparator1, Me.tsAnnuler})
        Me.TYPE_CLIENTBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TYPE_CLIENTBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TYPE_CLIENTBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TYPE_CLIENTBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TYPE_CLIENTBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TYPE_CLIENTBindingNavigator.Name = "TYPE_CLIENTBindingNavigator"
        Me.TYPE_CLIENTBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TYPE_CLIENTBindingNavigator.Size = New System.Drawing.Size(585, 25)
        Me.TYPE_CLIENTBindingNavigator.TabIndex = 0
        Me.TYPE_CLIENTBindingNavigator.Text = "BindingNavigator1"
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
        'Type_clientTextBox
        '
        Me.Type_clientTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Type_clientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TYPE_CLIENTBindingSource, "type_client", True))
        Me.Type_clientTextBox.Location = New System.Drawing.Point(270, 115)
        Me.Type_clientTextBox.MaxLength = 1000
        Me.Type_clientTextBox.Name = "Type_clientTextBox"
        Me.Type_clientTextBox.Size = New System.Drawing.Size(287, 20)
        Me.Type_clientTextBox.TabIndex = 0
        Me.Type_clientTextBox.TabStop = False
        '
        'TYPE_CLIENTDataGridView
        '
        Me.TYPE_CLIENTDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TYPE_CLIENTDataGridView.AllowUserToAddRows = False
        Me.TYPE_CLIENTDataGridView.AutoGenerateColumns = False
        Me.TYPE_CLIENTDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.TYPE_CLIENTDataGridView.DataSource = Me.TYPE_CLIENTBindingSource
        Me.TYPE_CLIENTDataGridView.Location = New System.Drawing.Point(13, 13)
        Me.TYPE_CLIENTDataGridView.Name = "TYPE_CLIENTDataGridView"
        Me.TYPE_CLIENTDataGridView.Size = New System.Drawing.Size(172, 351)
        Me.TYPE_CLIENTDataGridView.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "type_client"
        Me.DataGridViewTextBoxColumn1.HeaderText = "type_client"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.TYPE_CLIENTDataGridView)
        Me.Panel1.Location = New System.Drawing.Point(1, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(199, 424)
        Me.Panel1.TabIndex = 4
        '
        'lblErreur
        '
        Me.lblErreur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErreur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErreur.Location = New System.Drawing.Point(220, 200)
        Me.lblErreur.Name = "lblErreur"
        Me.lblErreur.Size = New System.Drawing.Size(348, 103)
        Me.lblErreur.TabIndex = 52
        '
        'ucFICHE_TYPE_CLIENT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblErreur)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Type_clientLabel)
        Me.Controls.Add(Me.Type_clientTextBox)
        Me.Controls.Add(Me.TYPE_CLIENTBindingNavigator)
        Me.Name = "ucFICHE_TYPE_CLIENT"
        Me.Size = New System.Drawing.Size(585, 449)
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TYPE_CLIENTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TYPE_CLIENTBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TYPE_CLIENTBindingNavigator.ResumeLayout(False)
        Me.TYPE_CLIENTBindingNavigator.PerformLayout()
        CType(Me.TYPE_CLIENTDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GESTION_COMMERCIALEDataSet As FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
    Friend WithEvents TYPE_CLIENTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TYPE_CLIENTTableAdapter As FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.TYPE_CLIENTTableAdapter
    Friend WithEvents TYPE_CLIENTBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Type_clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TYPE_CLIENTDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSauvegarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsAnnuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblErreur As System.Windows.Forms.Label

End Class
