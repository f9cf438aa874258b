''' <summary>
''' Noms des tables et des colonnes des contacts dans la base SQL Server.
''' </summary>
Public Class GestContacts
    Public Const TABLE_CONTACT As String = "CONTACT"
    Public Const TABLE_TYPE_CONTACT As String = "TYPE_CONTACT"
    Public Const TABLE_GENRE_CONTACT As String = "GENRE_CONTACT"
    Public Const TABLE_FONCTION_CONTACT As String = "FONCTION_CONTACT"

    ''' <summary>
    ''' ucFICHE_CLIENT reads the selected contact's key with the literal "code_contact" rather than
    ''' this constant, so both must stay in step.
    ''' </summary>
    Public Const ENTETE_CODE_CONTACT As String = "code_contact"
    ''' <summary>
    ''' Same text as GestClients.ENTETE_CODE_CLIENT: both tables carry a column named code_client.
    ''' </summary>
    Public Const ENTETE_CODE_CLIENT As String = "code_client"
    Public Const ENTETE_TYPE_CONTACT As String = "type_contact"
    Public Const ENTETE_GENRE_CONTACT As String = "genre_contact"
    Public Const ENTETE_FONCTION_CONTACT As String = "fonction_contact"
    ''' <summary>
    ''' The contact grid of ucFICHE_CLIENT takes its headers from the CONTACT column names with
    ''' underscores turned into spaces, so nom_contact shows as "nom contact"; renaming a column
    ''' renames its header.
    ''' </summary>
    Public Const ENTETE_NOM_CONTACT As String = "nom_contact"
    Public Const ENTETE_PRENOM_CONTACT As String = "prenom_contact"
    Public Const ENTETE_ADDRESSE_CONTACT As String = "addresse_contact"
    Public Const ENTETE_ADDRESSE2_CONTACT As String = "addresse2_contact"
    Public Const ENTETE_VILLE_CONTACT As String = "ville_contact"
    Public Const ENTETE_CODEPOSTAL_CONTACT As String = "codepostal_contact"
    Public Const ENTETE_PAYS_CONTACT As String = "pays_contact"
    Public Const ENTETE_EMAIL_CONTACT As String = "email_contact"
    Public Const ENTETE_TELEPHONE_CONTACT As String = "telephone_contact"
    Public Const ENTETE_PORTABLE_CONTACT As String = "portable_contact"
    Public Const ENTETE_FAX_CONTACT As String = "fax_contact"
End Class
