Imports FreeGestionCommerciale

''' <summary>
''' Rapport de la liste des clients vers un fichier tableur (Excel remplacé par stubs/Excel).
''' </summary>
<Collection("Fenetres")>
Public Class RapportTests

    <Fact>
    Public Sub Rapport_de_deux_clients()
        ' NouvelleBaseAccess points the settings at a fresh .mdb built from the SQLite schema, so
        ' the CLIENT table starts empty and the saved rows get codes 1 and 2.
        NouvelleBaseAccess()
        Dim oComposant As New Composant
        Dim oDonnees As GESTION_COMMERCIALEDataSet = oComposant.Charger_Liste_Clients
        ' The type fields are never set here, yet the expected lines show "Facturation" and
        ' "Entreprise", so those values come from defaults and not from this test.
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        oDonnees.CLIENT(0).nom_client = "Dupont"
        oDonnees.CLIENT(0).ville_client = "Paris"
        oDonnees.CLIENT.AddCLIENTRow(oDonnees.CLIENT.NewCLIENTRow)
        oDonnees.CLIENT(1).nom_client = "Martin"
        oComposant.Sauver_client(oDonnees)

        Dim sFichier As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xls")
        Dim sMessage As String = Nothing
        Using oListe As New ucLISTE_CLIENT
            oListe.consulter_liste_clients()
            ' Le message de fin de rapport est une boîte modale : elle est fermée dès qu'elle s'ouvre.
            Outils.Repondre(Of Form)(Sub(frm)
                                         sMessage = frm.Text
                                         frm.Close()
                                     End Sub, Function(f) f.Text = "Echec" OrElse f.Text = "Information")
            oListe.sauver_rapport(sFichier)
        End Using
        Assert.Equal("Information", sMessage)

        Dim sLignes As String() = IO.File.ReadAllLines(sFichier)
        Assert.Equal(3, sLignes.Length)
        ' Only the first three header columns are compared.
        Assert.Equal("code client" & vbTab & "nom client" & vbTab & "type client", String.Join(vbTab, sLignes(0).Split(vbTab).Take(3)))
        ' Each data line splits into 11 tab-separated fields, and unset columns are empty strings.
        Assert.Equal({"1", "Dupont", "Facturation", "Entreprise", "", "", "Paris", "", "", "", ""}, sLignes(1).Split(vbTab))
        Assert.Equal({"2", "Martin", "Facturation", "Entreprise", "", "", "", "", "", "", ""}, sLignes(2).Split(vbTab))
    End Sub

End Class
