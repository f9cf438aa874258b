''' <summary>
''' Acts as the business layer behind IMetier. The constructor picks an IDonnees backend once from
''' the type_source_donnee setting. Each load method then creates a new empty
''' GESTION_COMMERCIALEDataSet, fills only the tables that call needs through that backend, and
''' returns it. Each save method hands just one table of the caller's dataset to the matching
''' backend save call. Exceptions raised by the backend are rethrown to the caller.
''' </summary>
Public Class Composant
    Implements IMetier


#Region "accès aux donnees"
    Public Sub New()
        ' An empty or unmatched setting leaves _mAccesdonnees as Nothing, so any later load or
        ' save call fails with a NullReferenceException inside its Try, which is then rethrown.
        Select Case My.Settings.type_source_donnee

            ' An empty setting returns early, which has the same effect as an unknown value: no
            ' backend is created.
            Case ""
                Return

            Case "ACCESS"
                _mAccesdonnees = New AccesPhysique_Access

            Case "SQL"
                _mAccesdonnees = New AccesPhysique_SQL_Server

        End Select

    End Sub

    ''' <summary>
    ''' This is the only state in the class, and every method uses it; it is assigned at most once,
    ''' in the constructor.
    ''' </summary>
    Private _mAccesdonnees As IDonnees

#End Region

    Function Charger_Liste_Clients() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Liste_Clients
        ' A new dataset is built on each call, so results from earlier calls are never merged in;
        ' only CLIENT is filled here.
        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Client(Cible.CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    Function Charger_Fiche_Clients() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_Clients

        Dim Cible As New GESTION_COMMERCIALEDataSet

        ' Four tables are filled in this order: contacts, the two client lookup tables, then
        ' clients; if one load throws, the remaining loads are skipped and no dataset is returned.
        Try
            _mAccesdonnees.Charger_Contact(Cible.CONTACT)
            _mAccesdonnees.Charger_Type_Client(Cible.TYPE_CLIENT)
            _mAccesdonnees.Charger_Categorie_Client(Cible.CATEGORIE_CLIENT)
            _mAccesdonnees.Charger_Client(Cible.CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible
    End Function

    Function Charger_Fiche_Contacts() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_Contacts

        Dim Cible As New GESTION_COMMERCIALEDataSet

        ' The three contact lookup tables are loaded first, then CONTACT and CLIENT; every other
        ' table in the returned dataset stays empty.
        Try
            _mAccesdonnees.Charger_Type_Contact(Cible.TYPE_CONTACT)
            _mAccesdonnees.Charger_Genre_Contact(Cible.GENRE_CONTACT)
            _mAccesdonnees.Charger_Fonction_Contact(Cible.FONCTION_CONTACT)
            _mAccesdonnees.Charger_Contact(Cible.CONTACT)
            _mAccesdonnees.Charger_Client(Cible.CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible
    End Function

    Function Charger_Fiche_type_client() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_type_client

        ' This and the other single-table loaders below fill one table only, so a caller needing
        ' related tables must use a Fiche method that loads them together.
        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Type_Client(Cible.TYPE_CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    Function Charger_Fiche_categorie_client() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_categorie_client

        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Categorie_Client(Cible.CATEGORIE_CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    Function Charger_Fiche_fonction_contact() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_fonction_contact

        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Fonction_Contact(Cible.FONCTION_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    Function Charger_Fiche_genre_contact() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_genre_contact

        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Genre_Contact(Cible.GENRE_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    Function Charger_Fiche_type_contact() As GESTION_COMMERCIALEDataSet Implements IMetier.Charger_Fiche_type_contact

        Dim Cible As New GESTION_COMMERCIALEDataSet

        Try
            _mAccesdonnees.Charger_Type_Contact(Cible.TYPE_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Cible

    End Function

    ''' <summary>
    ''' Only the CLIENT table of the passed dataset goes to the backend; changes held in its other
    ''' tables are not saved by this call.
    ''' </summary>
    Function Sauver_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_client
        Try
            _mAccesdonnees.sauver_client(cible.CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        ' Nothing in an Integer function converts to 0, so every save method returns 0 when it
        ' succeeds and throws when it fails.
        Return Nothing
    End Function

    Function Sauver_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_contact
        Try
            _mAccesdonnees.sauver_contact(cible.CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' This follows the same pattern as Sauver_client, limited to TYPE_CLIENT; the remaining save
    ''' methods repeat it for their own table.
    ''' </summary>
    Function Sauver_type_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_type_client
        Try
            _mAccesdonnees.sauver_type_client(cible.TYPE_CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing

    End Function

    Function Sauver_categorie_client(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_categorie_client
        Try
            _mAccesdonnees.sauver_categorie_client(cible.CATEGORIE_CLIENT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing

    End Function

    Function Sauver_fonction_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_fonction_contact
        Try
            _mAccesdonnees.sauver_fonction_contact(cible.FONCTION_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing

    End Function

    Function Sauver_genre_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_genre_contact
        Try
            _mAccesdonnees.sauver_genre_contact(cible.GENRE_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing

    End Function

    Function Sauver_type_contact(ByVal cible As GESTION_COMMERCIALEDataSet) As Integer Implements IMetier.Sauver_type_contact
        Try
            _mAccesdonnees.sauver_type_contact(cible.TYPE_CONTACT)
        Catch ex As Exception
            Throw ex
        End Try
        ' The result is 0 here too, so the return value carries no row count or status.
        Return Nothing

    End Function
End Class
