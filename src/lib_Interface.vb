''' <summary>
''' Contrat de la couche d'accès aux données (AccesPhysique_Access, AccesPhysique_SQL_Server) :
''' chaque Charger_ remplit une table typée, chaque sauver_ en écrit les changements.
''' </summary>
Public Module lib_Interface

    ''' <summary>
    ''' Each loader fills the typed table passed in and returns nothing, so the caller owns the
    ''' dataset the rows land in, whereas IMetier's Charger_ functions return a whole dataset.
    ''' </summary>
    Public Interface IDonnees
        ''' <summary>
        ''' Seven tables each get one Charger_ and one sauver_ member: the same seven that IMetier's
        ''' Sauver_ functions save.
        ''' </summary>
        Sub Charger_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable)
        Sub Charger_Categorie_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable)
        Sub Charger_Type_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable)
        Sub Charger_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable)
        Sub Charger_Fonction_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable)
        Sub Charger_Genre_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable)
        Sub Charger_Type_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable)
        ''' <summary>
        ''' Returns Object where IMetier.Sauver_client returns Integer, so passing this result on as
        ''' a count takes a conversion.
        ''' </summary>
        Function sauver_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable) As Object
        Function sauver_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable) As Object
        Function sauver_type_client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable) As Object
        Function sauver_categorie_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable) As Object
        Function sauver_fonction_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable) As Object
        Function sauver_genre_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable) As Object
        Function sauver_type_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable) As Object
    End Interface

End Module
