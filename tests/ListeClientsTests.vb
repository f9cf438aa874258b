Imports FreeGestionCommerciale

''' <summary>
''' Liste des clients : filtre et suppression après confirmation, sur une base Access.
''' </summary>
<Collection("Fenetres")>
Public Class ListeClientsTests

    <Fact>
    Public Sub Filtre_puis_suppression_confirmee()
        NouvelleBaseAccess()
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

            oListe.txtFiltre.Text = "Martin"
            Outils.Repondre(Of Form)(Sub(frm) CType(frm.AcceptButton, Button).PerformClick(), Function(f) f.Text = "Confirmation")
            oListe.Button3.PerformClick()
        End Using
        oDonnees = New Composant().Charger_Liste_Clients
        Assert.Equal(2, oDonnees.CLIENT.Count)
        Assert.Empty(oDonnees.CLIENT.Select("nom_client = 'Martin'"))
    End Sub

End Class
