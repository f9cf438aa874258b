<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFICHE_FONCTION_CONTACT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucFICHE_FONCTION_CONTACT))
        Dim Fonction_contactLabel As System.Windows.Forms.Label
        Me.GESTION_COMMERCIALEDataSet = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
        Me.FONCTION_CONTACTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FONCTION_CONTACTTableAdapter = New FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.FONCTION_CONTACTTableAdapter
        Me.FONCTION_CONTACTBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Fonction_contactTextBox = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FONCTION_CONTACTDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblErreur = New System.Windows.Forms.Label
        Fonction_contactLabel = New System.Windows.Forms.Label
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FONCTION_CONTACTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FONCTION_CONTACTBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FONCTION_CONTACTBindingNavigator.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.FONCTION_CONTACTDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Fonction_contactLabel
        '
        Fonction_contactLabel.AutoSize = True
        Fonction_contactLabel.Location = New System.Drawing.Point(230, 131)
        Fonction_contactLabel.Name = "Fonction_contactLabel"
        Fonction_contactLabel.Size = New System.Drawing.Size(87, 13)
        Fonction_contactLabel.TabIndex = 1
        Fonction_contactLabel.Text = "fonction contact:"
        '
        'GESTION_COMMERCIALEDataSet
        '
        Me.GESTION_COMMERCIALEDataSet.DataSetName = "GESTION_COMMERCIALEDataSet"
        Me.GESTION_COMMERCIALEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FONCTION_CONTACTBindingSource
        '
        Me.FONCTION_CONTACTBindingSource.DataMember = "FONCTION_CONTACT"
        Me.FONCTION_CONTACTBindingSource.DataSource = Me.GESTION_COMMERCIALEDataSet
        '
        'FONCTION_CONTACTTableAdapter
        '
        Me.FONCTION_CONTACTTableAdapter.ClearBeforeFill = True
        '
        'FONCTION_CONTACTBindingNavigator
        '
        Me.FONCTION_CONTACTBindingNavigator.AddNewItem = Nothing
        Me.FONCTION_CONTACTBindingNavigator.BindingSource = Me.FONCTION_CONTACTBindingSource
        Me.FONCTION_CONTACTBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.FONCTION_CONTACTBindingNavigator.DeleteItem = Nothing
        Me.FONCTION_CONTACTBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.tsSauvegarder, Me.tsAnnuler})
        Me.FONCTION_CONTACTBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.FONCTION_CONTACTBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.FONCTION_CONTACTBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.FONCTION_CONTACTBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.FONCTION_CONTACTBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.FONCTION_CONTACTBindingNavigator.Name = "FONCTION_CONTACTBindingNavigator"
        Me.FONCTION_CONTACTBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.FONCTION_CONTACTBindingNavigator.Size = New System.Drawing.Size(602, 25)
        Me.FONCTION_CONTACTBindingNavigator.TabIndex = 0
        Me.FONCTION_CONTACTBindingNavigator.Text = "BindingNavigator1"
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
        'Fonction_contactTextBox
        '
        Me.Fonction_contactTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fonction_contactTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FONCTION_CONTACTBindingSource, "fonction_contact", True))
        Me.Fonction_contactTextBox.Location = New System.Drawing.Point(323, 128)
        Me.Fonction_contactTextBox.Name = "Fonction_contactTextBox"
        Me.Fonction_contactTextBox.Size = New System.Drawing.Size(265, 20)
        Me.Fonction_contactTextBox.TabIndex = 2
        Me.Fonction_contactTextBox.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.FONCTION_CONTACTDataGridView)
        Me.Panel1.Location = New System.Drawing.Point(1, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 540)
        Me.Panel1.TabIndex = 6
        '
        'FONCTION_CONTACTDataGridView
        '
        Me.FONCTION_CONTACTDataGridView.AllowUserToAddRows = False
        Me.FONCTION_CONTACTDataGridView.AllowUserToDeleteRows = False
        Me.FONCTION_CONTACTDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FONCTION_CONTACTDataGridView.AutoGenerateColumns = False
        Me.FONCTION_CONTACTDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.FONCTION_CONTACTDataGridView.DataSource = Me.FONCTION_CONTACTBindingSource
        Me.FONCTION_CONTACTDataGridView.Location = New System.Drawing.Point(13, 12)
        Me.FONCTION_CONTACTDataGridView.Name = "FONCTION_CONTACTDataGridView"
        Me.FONCTION_CONTACTDataGridView.ReadOnly = True
        Me.FONCTION_CONTACTDataGridView.Size = New System.Drawing.Size(172, 473)
        Me.FONCTION_CONTACTDataGridView.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "fonction_contact"
        Me.DataGridViewTextBoxColumn1.HeaderText = "fonction_contact"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'lblErreur
        '
        Me.lblErreur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErreur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErreur.Location = New System.Drawing.Point(230, 238)
        Me.lblErreur.Name = "lblErreur"
        Me.lblErreur.Size = New System.Drawing.Size(348, 103)
        Me.lblErreur.TabIndex = 52
        '
        'ucFICHE_FONCTION_CONTACT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblErreur)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Fonction_contactLabel)
        Me.Controls.Add(Me.Fonction_contactTextBox)
        Me.Controls.Add(Me.FONCTION_CONTACTBindingNavigator)
        Me.Name = "ucFICHE_FONCTION_CONTACT"
        Me.Size = New System.Drawing.Size(602, 565)
        CType(Me.GESTION_COMMERCIALEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FONCTION_CONTACTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FONCTION_CONTACTBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FONCTION_CONTACTBindingNavigator.ResumeLayout(False)
        Me.FONCTION_CONTACTBindingNavigator.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.FONCTION_CONTACTDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GESTION_COMMERCIALEDataSet As FreeGestionCommerciale.GESTION_COMMERCIALEDataSet
    Friend WithEvents FONCTION_CONTACTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FONCTION_CONTACTTableAdapter As FreeGestionCommerciale.GESTION_COMMERCIALEDataSetTableAdapters.FONCTION_CONTACTTableAdapter
    Friend WithEvents FONCTION_CONTACTBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Fonction_contactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FONCTION_CONTACTDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSauvegarder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAnnuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblErreur As System.Windows.Forms.Label

End Class
