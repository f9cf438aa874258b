''' <summary>
''' Options de l'application : le nom de l'entreprise affiché dans le titre de MainForm.
''' </summary>
Public Class Foptions

    Private Sub Foptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtNom_entreprise.Text = My.Settings.Nom_entreprise
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Settings.Nom_entreprise = Me.txtNom_entreprise.Text
            My.Settings.Save()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
