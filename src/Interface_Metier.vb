''' <summary>
''' Contrat de la couche métier (Composant) : chaque Charger_ rend un dataset typé chargé, chaque
''' Sauver_ enregistre la table correspondante du dataset.
''' </summary>
Public Module Interface_Metier

    ''' <summary>
    ''' ucFICHE_CLIENT keeps one IMetier, creating a Composant on its first load, and replaces its
    ''' own dataset with the one that Charger_Fiche_Clients returns before binding its controls
    ''' again.
    ''' </summary>
    Public Interface IMetier
        Function Charger_Liste_Clients() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_Clients() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_Contacts() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_type_client() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_categorie_client() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_fonction_contact() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_genre_contact() As GESTION_COMMERCIALEDataSet
        Function Charger_Fiche_type_contact() As GESTION_COMMERCIALEDataSet
        ''' <summary>
        ''' ucFICHE_CLIENT ends the edit before this call and ignores the returned count; a failure
        ''' reaches it only as an exception, whose message goes to lblErreur.
        ''' </summary>
        Function Sauver_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_type_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_categorie_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_fonction_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_genre_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
        Function Sauver_type_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer
    End Interface

End Module
