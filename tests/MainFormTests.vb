Imports FreeGestionCommerciale

''' <summary>
''' La fenêtre principale telle que le programme la démarre : instance par défaut de MainForm.
''' </summary>
<Collection("Fenetres")>
Public Class MainFormTests

    <Fact>
    Public Sub Demarrage_affiche_accueil_et_options_changent_le_titre()
        ' The setting is written before the default instance is first used, so the title built at
        ' load shows "Atelier".
        FreeGestionCommerciale.My.MySettings.Default.Nom_entreprise = "Atelier"
        Dim oMainForm As MainForm = FreeGestionCommerciale.My.MyProject.Forms.MainForm
        oMainForm.Show()
        Application.DoEvents()
        Try
            Assert.Equal("Gestion d'entreprise - [ Atelier ]", oMainForm.Text)
            Assert.Equal("Prêt", oMainForm.tsEtatApplication.Text)
            ' The first control in the content panel must be the home screen.
            Dim oAccueil As Control = oMainForm.ToolStripContainer1.ContentPanel.Controls(0)
            Assert.IsType(Of ucAccueil)(oAccueil)
            Assert.True(oAccueil.Visible)

            ' Fichier > Options : la boîte est remplie puis validée pendant son ShowDialog.
            Outils.Repondre(Of Foptions)(Sub(frm)
                                             frm.txtNom_entreprise.Text = "Menuiserie"
                                             frm.btnOK.PerformClick()
                                         End Sub)
            ' The handler registered just above fills in and validates the Options box. The new
            ' title and the stored setting are checked after the click.
            oMainForm.ToolStripMenuItem2.PerformClick()
            Assert.Equal("Gestion d'entreprise - [ Menuiserie ]", oMainForm.Text)
            Assert.Equal("Menuiserie", FreeGestionCommerciale.My.MySettings.Default.Nom_entreprise)
        Finally
            ' Closing in Finally runs even when an assertion fails, so later tests in the
            ' collection do not find this window still open.
            oMainForm.Close()
            Application.DoEvents()
        End Try
    End Sub

    <Fact>
    Public Sub Site_de_l_editeur_ouvert_par_le_navigateur()
        Dim sJournal As String = IO.Path.GetTempFileName()
        ' A stub browser is placed in stubs/navigateur, four levels above the test output
        ' directory.
        Dim sNavigateur As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "navigateur"))
        ' The stub's folder is put at the front of PATH, so it is found before any other program
        ' of the same name.
        Environment.SetEnvironmentVariable("PATH", sNavigateur & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("IEXPLORE_LOG", sJournal)
        Dim oMainForm As MainForm = FreeGestionCommerciale.My.MyProject.Forms.MainForm
        Try
            oMainForm.VisiterLeSiteDeLéditeurToolStripMenuItem.PerformClick()
            ' The stub writes its log after the click returns, so the test checks up to 50 times
            ' at 100 ms intervals, about 5 seconds in all.
            For i As Integer = 1 To 50
                If IO.File.ReadAllText(sJournal) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Trim removes the line ending the stub writes after the URL.
            Assert.Equal("http://editeur.example/", IO.File.ReadAllText(sJournal).Trim())
        Finally
            oMainForm.Close()
        End Try
    End Sub

End Class
