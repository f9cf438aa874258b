<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Foptions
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNom_entreprise = New System.Windows.Forms.Label
        Me.txtNom_entreprise = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNom_entreprise
        '
        Me.lblNom_entreprise.AutoSize = True
        Me.lblNom_entreprise.Location = New System.Drawing.Point(12, 20)
        Me.lblNom_entreprise.Name = "lblNom_entreprise"
        Me.lblNom_entreprise.Text = "Nom de l'entreprise :"
        '
        'txtNom_entreprise
        '
        Me.txtNom_entreprise.Location = New System.Drawing.Point(130, 17)
        Me.txtNom_entreprise.Name = "txtNom_entreprise"
        Me.txtNom_entreprise.Size = New System.Drawing.Size(230, 20)
        Me.txtNom_entreprise.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(204, 55)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(285, 55)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 23)
        Me.btnAnnuler.TabIndex = 2
        Me.btnAnnuler.Text = "Annuler"
        '
        'Foptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(375, 92)
        Me.Controls.Add(Me.lblNom_entreprise)
        Me.Controls.Add(Me.txtNom_entreprise)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAnnuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Foptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNom_entreprise As System.Windows.Forms.Label
    Friend WithEvents txtNom_entreprise As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button

End Class
