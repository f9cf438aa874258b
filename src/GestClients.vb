''' <summary>
''' Noms des tables et des colonnes des clients dans la base SQL Server.
''' </summary>
Public Class GestClients
    ''' <summary>
    ''' ucFICHE_CLIENT names this table with its own literal "CLIENT" in
    ''' CLIENTBindingSource.DataMember, so changing the value here does not reach that card.
    ''' </summary>
    Public Const TABLE_CLIENT As String = "CLIENT"
    Public Const TABLE_TYPE_CLIENT As String = "TYPE_CLIENT"
    Public Const TABLE_CATEGORIE_CLIENT As String = "CATEGORIE_CLIENT"

    ''' <summary>
    ''' ucFICHE_CLIENT finds and reads the current client through the literal "code_client", the
    ''' same text as this constant and as GestContacts.ENTETE_CODE_CLIENT.
    ''' </summary>
    Public Const ENTETE_CODE_CLIENT As String = "code_client"
    Public Const ENTETE_TYPE_CLIENT As String = "type_client"
    Public Const ENTETE_CATEGORIE_CLIENT As String = "categorie_client"
    Public Const ENTETE_NOM_CLIENT As String = "nom_client"
    Public Const ENTETE_ADDRESSE_CLIENT As String = "addresse_client"
    Public Const ENTETE_CODE_POSTAL_CLIENT As String = "code_postal_client"
    Public Const ENTETE_VILLE_CLIENT As String = "ville_client"
    Public Const ENTETE_TELEPHONE_CLIENT As String = "telephone_client"
    Public Const ENTETE_PORTABLE_CLIENT As String = "portable_client"
    Public Const ENTETE_FAX_CLIENT As String = "fax_client"
    Public Const ENTETE_SITE_WEB_CLIENT As String = "site_web_client"
End Class
