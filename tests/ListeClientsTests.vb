Imports FreeGestionCommerciale

''' <summary>
''' Liste des clients : filtre et suppression après confirmation, sur une base Access.
''' </summary>
<Collection("Fenetres")>
Public Class ListeClientsTests

    <Fact>
    Public Sub Filtre_puis_suppression_confirmee()
        Dim sBase As String = NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        For Each sNom As String In {"Dupont", "Martin", "Durand"}
            Dim oClient = oDonnees.CLIENT.NewCLIENTRow
            oClient.nom_client = sNom
            oDonnees.CLIENT.AddCLIENTRow(oClient)
        Next
        oComposant.Sauver_client(oDonnees)

        Using oListe As New ucLISTE_CLIENT
            oListe.consulter_liste_clients()
            oListe.cboFiltre.SelectedIndex = 1
            oListe.txtFiltre.Text = "Du"
            Assert.Equal(2, oListe.CLIENTBindingSource.Count)
            ' Un code trop grand pour un entier laisse le filtre en place.
            oListe.cboFiltre.SelectedIndex = 0
            oListe.txtFiltre.Text = "99999999999"
            Assert.Equal(2, oListe.CLIENTBindingSource.Count)

            oListe.cboFiltre.SelectedIndex = 1
            oListe.txtFiltre.Text = "Martin"
            Outils.Confirmer()
            oListe.Button3.PerformClick()
            Assert.Equal("Dupont,Durand", Requete(sBase, "SELECT group_concat(nom_client) FROM CLIENT"))

            ' Dupont, supprimé ailleurs entre-temps : la suppression échoue, Dupont revient et sa
            ' suppression n'est plus renvoyée avec la suivante.
            Requete(sBase, "DELETE FROM CLIENT WHERE nom_client = 'Dupont'")
            oListe.txtFiltre.Text = "Dupont"
            Outils.Confirmer()
            oListe.Button3.PerformClick()
            Assert.Equal(1, oListe.CLIENTBindingSource.Count)
            oListe.txtFiltre.Text = "Durand"
            Outils.Confirmer()
            oListe.Button3.PerformClick()
        End Using
        Assert.Equal(0L, Requete(sBase, "SELECT count(*) FROM CLIENT"))
    End Sub

End Class
