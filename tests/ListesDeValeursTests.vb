Imports FreeGestionCommerciale

''' <summary>
''' Les cinq listes de valeurs dans FExterne, comme les fiches les ouvrent, sur une base Access.
''' </summary>
<Collection("Fenetres")>
Public Class ListesDeValeursTests

    Private Shared ReadOnly sTables As String() = {"TYPE_CLIENT", "CATEGORIE_CLIENT", "TYPE_CONTACT", "GENRE_CONTACT", "FONCTION_CONTACT"}

    ''' <summary>
    ''' La liste de valeurs de la table, affichée dans un FExterne.
    ''' </summary>
    Private Function Ouvrir(ByVal sTable As String, ByVal oFExterne As FExterne) As UserControl
        ' Only the names in sTables select a control.
        Dim oListe As UserControl = Nothing
        Select Case sTable
            Case "TYPE_CLIENT" : oListe = New ucFICHE_TYPE_CLIENT
            Case "CATEGORIE_CLIENT" : oListe = New ucFICHE_CATEGORIE_CLIENT
            Case "TYPE_CONTACT" : oListe = New ucFICHE_TYPE_CONTACT
            Case "GENRE_CONTACT" : oListe = New ucFICHE_GENRE_CONTACT
            Case "FONCTION_CONTACT" : oListe = New ucFICHE_FONCTION_CONTACT
        End Select
        oListe.Dock = DockStyle.Fill
        oFExterne.ToolStripContainer1.ContentPanel.Controls.Add(oListe)
        oFExterne.Show()
        ' DoEvents after Show lets the control's Load handler run its data load before the test
        ' reads the control.
        Application.DoEvents()
        Return oListe
    End Function

    Private Function Valeurs(ByVal sBase As String, ByVal sTable As String) As String
        ' The sorted subquery fixes the order of group_concat, so the result reads "A,D" whatever
        ' the insertion order.
        Return Convert.ToString(Requete(sBase, String.Format("SELECT group_concat({0}) FROM (SELECT {0} FROM {0} ORDER BY 1)", sTable)))
    End Function

    <Fact>
    Public Sub Annulations_et_suppression_en_echec_ne_laissent_rien_a_enregistrer()
        For Each sTable As String In sTables
            ' Each table gets a new database holding the single value A.
            Dim sBase As String = NouvelleBaseAccess()
            Requete(sBase, "INSERT INTO " & sTable & " VALUES ('A')")
            Using oFExterne As New FExterne
                Dim oListe As UserControl = Ouvrir(sTable, oFExterne)
                ' Control names are built from the table name, so "TYPE_CLIENT" gives
                ' "Type_clientTextBox". Find searches nested controls, and (0) takes the first
                ' match.
                Dim oZone As TextBox = oListe.Controls.Find(sTable.Substring(0, 1) & sTable.Substring(1).ToLower() & "TextBox", True)(0)
                Dim oGrille As DataGridView = oListe.Controls.Find(sTable & "DataGridView", True)(0)
                Dim oOutils As ToolStrip = oListe.Controls.Find(sTable & "BindingNavigator", True)(0)

                ' Une valeur modifiée, puis annulée.
                Commencer_saisie(oZone)
                Saisir(oZone, "B")
                oOutils.Items("tsAnnuler").PerformClick()
                Assert.Equal("A", oZone.Text)
                ' Une valeur ajoutée, tapée, puis annulée ; une autre ajoutée et enregistrée.
                oOutils.Items("ToolStripButton1").PerformClick()
                Commencer_saisie(oZone)
                Saisir(oZone, "C")
                oOutils.Items("tsAnnuler").PerformClick()
                oOutils.Items("ToolStripButton1").PerformClick()
                Saisir(oZone, "D")
                oOutils.Items("tsSauvegarder").PerformClick()
                ' The table name is put in front of both sides so that a failed assertion shows
                ' which list went wrong.
                Assert.Equal(sTable & " A,D", sTable & " " & Valeurs(sBase, sTable))

                ' A, supprimée ailleurs entre-temps : la suppression échoue et n'est plus renvoyée.
                Requete(sBase, "DELETE FROM " & sTable & " WHERE " & sTable & " = 'A'")
                oGrille.CurrentCell = oGrille.Rows(0).Cells(0)
                Outils.Confirmer()
                oOutils.Items("ToolStripButton2").PerformClick()
                ' The failed deletion must bring A back, which leaves two rows, A and D.
                Assert.Equal(2, oGrille.Rows.Count)
                oOutils.Items("ToolStripButton1").PerformClick()
                Saisir(oZone, "E")
                oOutils.Items("tsSauvegarder").PerformClick()
                ' The next save must succeed with only D and E stored, which shows that the failed
                ' deletion of A was not sent again with it.
                Assert.Equal(sTable & " D,E", sTable & " " & Valeurs(sBase, sTable))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Chargement_en_echec_signale()
        For Each sTable As String In sTables
            IO.File.Delete(NouvelleBaseAccess())
            Dim bMessage As Boolean = False
            Dim oReponse As Timer = Outils.Repondre(Of Form)(Sub(frm)
                                         bMessage = True
                                         frm.Close()
                                     End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
            Using oFExterne As New FExterne
                Ouvrir(sTable, oFExterne)
            End Using
            oReponse.Stop()
            ' The table name is passed as the failure message, so a failure shows which list
            ' showed no message.
            Assert.True(bMessage, sTable)
        Next
    End Sub

End Class
