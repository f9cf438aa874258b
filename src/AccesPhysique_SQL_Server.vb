' Moves the client and contact tables, and the small lookup tables they use, between SQL Server
' and the typed GESTION_COMMERCIALEDataSet. Each Charger method fills one DataTable with all rows
' of one server table, and each sauver method sends that DataTable's pending inserts, edits and
' deletions back and returns how many rows were written. No state is kept between calls: each load
' and save method builds its own connection, commands and adapter from the connection string that
' Connexion reads from the application settings. When clients and contacts are saved, the
' lire_code handler copies each server-generated key into the new local row, so a contact can only
' carry a new client's stored key once that client has been saved.
Imports System
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' The class has no fields, so a call on an instance leaves nothing behind that a later call could
''' see. The methods share only the nested Connexion helper and the setting it reads.
''' </summary>
Public Class AccesPhysique_SQL_Server
    Implements IDonnees

    ''' <summary>
    ''' Gives every method of the outer class one place to get the connection string, so pointing
    ''' the program at another server only needs a change to the ChaineConnexion setting.
    ''' </summary>
    Public Class Connexion
        ''' <summary>
        ''' Returns the setting as it stands at the moment of the call; nothing is cached here, so
        ''' each load or save asks again.
        ''' </summary>
        Public Shared Function ChaineConnexion() As String
            Return My.Settings.ChaineConnexion
        End Function
    End Class

#Region "Chargement"
    ''' <summary>
    ''' Fills Cible with every row and column of the client table. The connection is left closed:
    ''' SqlDataAdapter.Fill opens it for the query and closes it again because it was closed when
    ''' Fill began. Loaded rows arrive already accepted (Unchanged), so a later sauver_client does
    ''' not send them back, and only edits made afterwards count as changes. If Cible has a primary
    ''' key, a row whose key is already present is overwritten rather than added twice, so calling
    ''' this again refreshes the table.
    ''' </summary>
    Sub Charger_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable) Implements IDonnees.Charger_Client
        ' Created without a connection string. The string is set below and must be set before
        ' Fill, which opens the connection and cannot do so without one.
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        ' Each call makes a new connection object from the same string. SqlClient connection
        ' pooling reuses the physical link behind it, so repeated loads do not each pay a full
        ' login.
        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        ' Text means CommandText is run as written SQL rather than treated as the name of a stored
        ' procedure.
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table CLIENT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestClients.TABLE_CLIENT
        ' The table name comes from a GestClients constant and is joined into the SQL text rather
        ' than passed as a parameter, because SQL Server parameters can stand only for values,
        ' never for table names.
        SQLDa.SelectCommand = SQLCmd
        ' SELECT * maps server columns onto Cible's columns by name. With the adapter's default
        ' schema action, a server column that Cible lacks is added to it, while a Cible column the
        ' server lacks stays empty in the loaded rows.
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Loads the client category lookup table in the same way Charger_Client loads clients; only
    ''' the source table and the target DataTable type differ. An empty server table leaves Cible as
    ''' it was and raises no error, because Fill simply reads zero rows.
    ''' </summary>
    Sub Charger_Categorie_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable) Implements IDonnees.Charger_Categorie_Client
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        ' Same settings string as every other method here, so all the tables are read from the
        ' same database.
        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table CATEGORIE_CLIENT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestClients.TABLE_CATEGORIE_CLIENT
        SQLDa.SelectCommand = SQLCmd
        ' Fill returns the number of rows read, but the value is not kept. Callers see the result
        ' through Cible itself.
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Loads the client type lookup table as Charger_Client does. When sauver_type_client writes
    ''' this table, each row's single value is also the identifier used in its WHERE clauses, so the
    ''' loaded values are what later renames and deletions will match against.
    ''' </summary>
    Sub Charger_Type_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable) Implements IDonnees.Charger_Type_Client
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table TYPE_CLIENT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestClients.TABLE_TYPE_CLIENT
        SQLDa.SelectCommand = SQLCmd
        ' A server failure (unreachable server, missing table) surfaces here as a SqlException.
        ' Nothing catches it, so it reaches the caller with Cible holding whatever rows were read
        ' before the failure.
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Loads every contact of every client at once. The SELECT has no WHERE clause, so picking out
    ''' the contacts of one client is left to whoever reads Cible.
    ''' </summary>
    Sub Charger_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable) Implements IDonnees.Charger_Contact
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table CONTACT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestContacts.TABLE_CONTACT
        ' The table name comes from GestContacts, while the client loaders take theirs from
        ' GestClients; in both cases the constant is read when the text is built.
        SQLDa.SelectCommand = SQLCmd
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Loads the contact function lookup table the same way as the other loaders. The same header
    ''' constant names the column in this table and the function column of the contact table that
    ''' sauver_contact writes.
    ''' </summary>
    Sub Charger_Fonction_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable) Implements IDonnees.Charger_Fonction_Contact
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table FONCTION_CONTACT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestContacts.TABLE_FONCTION_CONTACT
        SQLDa.SelectCommand = SQLCmd
        ' As with the other loaders, rows come in Unchanged, so a save right after a load sends
        ' nothing for this table.
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Same pattern for the contact genre lookup. The column that sauver_genre_contact writes here
    ''' carries the same header constant as the genre column of a contact.
    ''' </summary>
    Sub Charger_Genre_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable) Implements IDonnees.Charger_Genre_Contact
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table GENRE_CONTACT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestContacts.TABLE_GENRE_CONTACT
        SQLDa.SelectCommand = SQLCmd
        ' If Cible has no primary key, calling this twice appends the server rows a second time
        ' instead of refreshing them.
        SQLDa.Fill(Cible)

    End Sub

    ''' <summary>
    ''' Loads the contact type lookup table as the other loaders do. Its column shares its header
    ''' constant with the type column of the contact table.
    ''' </summary>
    Sub Charger_Type_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable) Implements IDonnees.Charger_Type_Contact
        Dim SQLDb As New SqlConnection()
        Dim SQLDa As SqlDataAdapter
        Dim SQLCmd As SqlCommand

        ' Obtenir une connexion au serveur SQL
        SQLDa = New SqlDataAdapter()
        SQLCmd = New SqlCommand()


        SQLDb.ConnectionString = Connexion.ChaineConnexion()

        SQLCmd.Connection = SQLDb
        SQLCmd.CommandType = CommandType.Text

        ' Remplir le DataSet local avec les données de la table TYPE_CONTACT du serveur SQL
        SQLCmd.CommandText = "SELECT * FROM " & GestContacts.TABLE_TYPE_CONTACT
        SQLDa.SelectCommand = SQLCmd
        ' The connection opened by Fill is closed again before this returns, whether the read
        ' succeeds or throws.
        SQLDa.Fill(Cible)

    End Sub
#End Region

#Region "Sauvegarde"
    ''' <summary>
    ''' Writes the pending changes of Cible to the client table and returns the number of rows the
    ''' server accepted. The adapter looks at each row's RowState: Added rows run the INSERT,
    ''' Modified rows the UPDATE, Deleted rows the DELETE and Unchanged rows nothing. For example, a
    ''' table with two new clients, one edited and one removed sends four commands and returns 4,
    ''' while a table with no changes sends none and returns 0. Each successful row is accepted at
    ''' once, so a second call right after sends nothing.
    ''' </summary>
    Function sauver_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable) Implements IDonnees.sauver_client
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand ' requette SELECT
        Dim SQLCmdU As New SqlCommand ' requette UPDATE
        Dim SQLCmdI As New SqlCommand 'requette INSERT
        Dim SQLCmdD As New SqlCommand 'requette DELETE
        Dim SQLDa As New SqlDataAdapter
        ' res stays 0 until Update completes. When Update throws, the exception leaves the method
        ' before Return, so a failed save never returns a count.
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestClients.TABLE_CLIENT
            End With
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The SET list and WHERE clause use placeholders written as literals (@type_client
                ' and so on), while the parameters below take their names from the GestClients
                ' header constants. SqlClient passes parameters to the server by name, so each
                ' placeholder must match one parameter name. All ten data columns are rewritten on
                ' every edit, even unchanged ones, and the row is found by its client code.
                .CommandText = "UPDATE " & GestClients.TABLE_CLIENT & " SET " & _
                    GestClients.ENTETE_TYPE_CLIENT & " = @type_client, " & _
                    GestClients.ENTETE_CATEGORIE_CLIENT & " = @categorie_client, " & _
                    GestClients.ENTETE_NOM_CLIENT & " = @nom_client, " & _
                    GestClients.ENTETE_ADDRESSE_CLIENT & " = @addresse_client, " & _
                    GestClients.ENTETE_CODE_POSTAL_CLIENT & " = @code_postal_client, " & _
                    GestClients.ENTETE_VILLE_CLIENT & " = @ville_client, " & _
                    GestClients.ENTETE_TELEPHONE_CLIENT & " = @telephone_client, " & _
                    GestClients.ENTETE_PORTABLE_CLIENT & " = @portable_client, " & _
                    GestClients.ENTETE_FAX_CLIENT & " = @fax_client, " & _
                    GestClients.ENTETE_SITE_WEB_CLIENT & " = @site_web_client WHERE " & _
                    GestClients.ENTETE_CODE_CLIENT & " = @code_client "
                ' Added first although it is used last, in the WHERE clause; SqlClient binds by
                ' name, so the order in Parameters does not matter. SourceColumn ties the
                ' parameter to the row's code column, and for an UPDATE the adapter reads the
                ' version named by SourceVersion, here Current. Size 4 is the byte width of an
                ' int, a fixed-length type, so the size adds nothing to it.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CODE_CLIENT, _
                    SqlDbType.Int, _
                    4, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CODE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Char with size 0 lets SqlClient take the length from the value at run time, so a
                ' longer label is sent whole rather than cut to a declared width; the server
                ' column still decides what it stores. The trailing arguments leave null mapping
                ' off, give no fixed value and name no XML schema, so every parameter here draws
                ' its value from the row.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' The name is sent with the same Char settings; a DBNull in the row goes to the
                ' server as NULL, as for every parameter in this method.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_NOM_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_NOM_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Text is the large text type. The address is the only client column sent this
                ' way, so it is not held to the length that the Char parameters infer from each
                ' value.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_ADDRESSE_CLIENT, _
                    SqlDbType.Text, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_ADDRESSE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' The postal code goes as a 32-bit integer, so whatever Cible holds must convert
                ' to one. A value such as 01000 held as text reaches the server as 1000, and a
                ' non-numeric value makes Update throw when it prepares this row.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CODE_POSTAL_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CODE_POSTAL_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' The city is a Char value, unlike the numeric postal code before it.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_VILLE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_VILLE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Telephone, mobile and fax numbers are also sent as Int, whose range ends at
                ' 2,147,483,647. A ten-digit number such as 3,312,345,678 is above it and cannot
                ' be sent, while 612,345,678 fits.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TELEPHONE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TELEPHONE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_PORTABLE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_PORTABLE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_FAX_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_FAX_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' The web site is the last column of both the SET list and the INSERT column list.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_SITE_WEB_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_SITE_WEB_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
            End With
            ' Builds the INSERT over the same ten data columns the UPDATE sets, each with a
            ' parameter of the same name.
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The client code column is not inserted, so the server must supply it; lire_code
                ' reads it back into the new local row after the INSERT.
                .CommandText = "INSERT INTO " & GestClients.TABLE_CLIENT & " (" & _
                                GestClients.ENTETE_TYPE_CLIENT & "," & _
                                GestClients.ENTETE_CATEGORIE_CLIENT & "," & _
                                GestClients.ENTETE_NOM_CLIENT & "," & _
                                GestClients.ENTETE_ADDRESSE_CLIENT & "," & _
                                GestClients.ENTETE_CODE_POSTAL_CLIENT & "," & _
                                GestClients.ENTETE_VILLE_CLIENT & "," & _
                                GestClients.ENTETE_TELEPHONE_CLIENT & "," & _
                                GestClients.ENTETE_PORTABLE_CLIENT & "," & _
                                GestClients.ENTETE_FAX_CLIENT & ", " & _
                                GestClients.ENTETE_SITE_WEB_CLIENT & _
                            ") VALUES (@" & GestClients.ENTETE_TYPE_CLIENT & _
                            ",@" & GestClients.ENTETE_CATEGORIE_CLIENT & _
                            ",@" & GestClients.ENTETE_NOM_CLIENT & _
                            ",@" & GestClients.ENTETE_ADDRESSE_CLIENT & _
                            ",@" & GestClients.ENTETE_CODE_POSTAL_CLIENT & _
                            ",@" & GestClients.ENTETE_VILLE_CLIENT & _
                            ",@" & GestClients.ENTETE_TELEPHONE_CLIENT & _
                            ",@" & GestClients.ENTETE_PORTABLE_CLIENT & _
                            ",@" & GestClients.ENTETE_FAX_CLIENT & _
                            ",@" & GestClients.ENTETE_SITE_WEB_CLIENT & _
                            ")"

                ' These ten parameters repeat the UPDATE's definitions except for the client code.
                ' Separate SqlParameter objects are needed because one parameter can belong to
                ' only one command's collection. For an INSERT the adapter reads each row's
                ' Current values, whatever SourceVersion says.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_NOM_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_NOM_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_ADDRESSE_CLIENT, _
                    SqlDbType.Text, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_ADDRESSE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Same Int rule as in the UPDATE: the postal code must be numeric and within the
                ' 32-bit range, or the insert of this row fails.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CODE_POSTAL_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CODE_POSTAL_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_VILLE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_VILLE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TELEPHONE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TELEPHONE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_PORTABLE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_PORTABLE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_FAX_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_FAX_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_SITE_WEB_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_SITE_WEB_CLIENT, _
                     DataRowVersion.Current, _
                     False, _
                     Nothing, _
                     "", _
                     "", _
                     ""))
            End With

            ' Removes one client row found by its code. If the DELETE affects no row, for instance
            ' because the client was already removed on the server, the adapter treats it as a
            ' concurrency failure and throws DBConcurrencyException.
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM " & GestClients.TABLE_CLIENT & " WHERE " & _
                                GestClients.ENTETE_CODE_CLIENT & " =@" & _
                                GestClients.ENTETE_CODE_CLIENT & " "
                ' For a DELETE the adapter reads parameters from the row's Original version
                ' whatever SourceVersion says, since a Deleted row has no Current version. The
                ' code removed is therefore the one the row had when loaded or last saved.
                .Parameters.Add( _
                   New SqlParameter( _
                   "@" & GestClients.ENTETE_CODE_CLIENT, _
                   SqlDbType.Int, _
                   4, _
                   ParameterDirection.Input, _
                   0, _
                   0, _
                   GestClients.ENTETE_CODE_CLIENT, _
                   DataRowVersion.Current, _
                   False, _
                   Nothing, _
                   "", _
                   "", _
                   ""))
            End With


            ' The adapter chooses among these commands row by row, according to each row's state.
            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD
            ' The handler is attached to this adapter only, which is dropped at the end of the
            ' call, so handlers never pile up across saves. Without it, new client rows would keep
            ' whatever key they had locally, and a later edit or delete of them, which finds the
            ' row by code, would not reach the stored row.
            AddHandler SQLDa.RowUpdated, AddressOf lire_code

            ' Update opens the closed connection itself, keeps it open while it walks the rows,
            ' and closes it at the end. Rows are processed in the order they sit in Cible, so
            ' inserts, edits and deletes are sent interleaved as the table holds them.
            res = SQLDa.Update(Cible)
        Catch ex As Exception
            ' Any failure is passed on: a SqlException from the server, or a
            ' DBConcurrencyException when an edit or delete matched no row. Rows processed before
            ' the failing one are already saved and accepted, while the failing row and those
            ' after it keep their pending state, so calling again resends only those.
            Throw (ex)
        End Try
        ' The count covers Added, Modified and Deleted rows alike; Unchanged rows are never
        ' counted.
        Return res
    End Function

    ''' <summary>
    ''' Writes pending contact changes the way sauver_client does for clients and returns the count
    ''' of rows written. The commands bracket each name and qualify the table with the dbo schema,
    ''' so names that clash with SQL keywords still parse. A contact added alongside a new client
    ''' has to wait until sauver_client has given that client its stored key.
    ''' </summary>
    Function sauver_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable) Implements IDonnees.sauver_contact
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestContacts.TABLE_CONTACT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Every column except the contact code is rewritten, the client code included, so
                ' editing that column moves the contact to another client. The row is located by
                ' the code's Current value, so the code has to stay as loaded; a changed code
                ' would make the UPDATE look for the new value.
                .CommandText = "UPDATE [dbo].[" & GestContacts.TABLE_CONTACT & "] SET " & _
                    "[" & GestContacts.ENTETE_CODE_CLIENT & "] = @" & GestContacts.ENTETE_CODE_CLIENT & ", " & _
                    "[" & GestContacts.ENTETE_TYPE_CONTACT & "] = @" & GestContacts.ENTETE_TYPE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_GENRE_CONTACT & "] = @" & GestContacts.ENTETE_GENRE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_FONCTION_CONTACT & "] = @" & GestContacts.ENTETE_FONCTION_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_NOM_CONTACT & "] = @" & GestContacts.ENTETE_NOM_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_PRENOM_CONTACT & "] = @" & GestContacts.ENTETE_PRENOM_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_ADDRESSE_CONTACT & "] = @" & GestContacts.ENTETE_ADDRESSE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_ADDRESSE2_CONTACT & "] = @" & GestContacts.ENTETE_ADDRESSE2_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_VILLE_CONTACT & "] = @" & GestContacts.ENTETE_VILLE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_CODEPOSTAL_CONTACT & "] = @" & GestContacts.ENTETE_CODEPOSTAL_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_PAYS_CONTACT & "] = @" & GestContacts.ENTETE_PAYS_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_EMAIL_CONTACT & "] = @" & GestContacts.ENTETE_EMAIL_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_TELEPHONE_CONTACT & "] = @" & GestContacts.ENTETE_TELEPHONE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_PORTABLE_CONTACT & "] = @" & GestContacts.ENTETE_PORTABLE_CONTACT & ", " & _
                    "[" & GestContacts.ENTETE_FAX_CONTACT & "] = @" & GestContacts.ENTETE_FAX_CONTACT & " " & _
                    "WHERE [" & GestContacts.ENTETE_CODE_CONTACT & "] = @" & GestContacts.ENTETE_CODE_CONTACT & ";"
                ' The first of fifteen parameters for the SET list; with the contact code for the
                ' WHERE clause, the command has sixteen in all.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_CODE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Type, genre and function go as Char values, the same columns that the three
                ' contact lookup tables hold.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_NOM_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_NOM_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PRENOM_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PRENOM_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' The first address line goes as Text while the second, next, goes as Char, so
                ' only the first is sent as a large text value.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_ADDRESSE_CONTACT, _
                    SqlDbType.Text, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_ADDRESSE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_ADDRESSE2_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_ADDRESSE2_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_VILLE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_VILLE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Postal code, telephone, mobile and fax are sent as 32-bit integers, as for
                ' clients, so the values must be numeric and no larger than 2,147,483,647.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_CODEPOSTAL_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODEPOSTAL_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Country and e-mail go as Char, so their length is taken from each value.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PAYS_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PAYS_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_EMAIL_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_EMAIL_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TELEPHONE_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TELEPHONE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PORTABLE_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PORTABLE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FAX_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FAX_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Placed last, as the sixteenth parameter, because it feeds only the WHERE clause.
                ' Its Current version is read, since for an UPDATE the adapter follows
                ' SourceVersion.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_CODE_CONTACT, _
                    SqlDbType.Int, _
                    4, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
            End With
            'insert
            With SQLCmdI
                ' Lists the same fifteen columns that the UPDATE sets, in the same order, with one
                ' parameter of matching name for each.
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The contact code is not inserted, so the server must supply it; lire_code reads
                ' it back into the new local row. The client code is inserted and must refer to a
                ' client the server already holds if a foreign key exists.
                .CommandText = "INSERT INTO [dbo].[" & GestContacts.TABLE_CONTACT & "] (" & _
                   "[" & GestContacts.ENTETE_CODE_CLIENT & "], " & _
                   "[" & GestContacts.ENTETE_TYPE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_GENRE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_FONCTION_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_NOM_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_PRENOM_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_ADDRESSE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_ADDRESSE2_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_VILLE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_CODEPOSTAL_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_PAYS_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_EMAIL_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_TELEPHONE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_PORTABLE_CONTACT & "], " & _
                   "[" & GestContacts.ENTETE_FAX_CONTACT & "]" & _
                   ") VALUES (" & _
                   "@" & GestContacts.ENTETE_CODE_CLIENT & ", " & _
                   "@" & GestContacts.ENTETE_TYPE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_GENRE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_FONCTION_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_NOM_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_PRENOM_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_ADDRESSE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_ADDRESSE2_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_VILLE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_CODEPOSTAL_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_PAYS_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_EMAIL_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_TELEPHONE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_PORTABLE_CONTACT & ", " & _
                   "@" & GestContacts.ENTETE_FAX_CONTACT & ");"
                ' New SqlParameter objects again, since the UPDATE's parameters already belong to
                ' that command's collection.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_CODE_CLIENT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_NOM_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_NOM_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PRENOM_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PRENOM_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Text here too for the first address line, matching the UPDATE so that an
                ' inserted and an edited contact send the address the same way.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_ADDRESSE_CONTACT, _
                    SqlDbType.Text, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_ADDRESSE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_ADDRESSE2_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_ADDRESSE2_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_VILLE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_VILLE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_CODEPOSTAL_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODEPOSTAL_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PAYS_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PAYS_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_EMAIL_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_EMAIL_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TELEPHONE_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TELEPHONE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_PORTABLE_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_PORTABLE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FAX_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FAX_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Deletes by the code the row had before any local edit, through the @Original_
                ' parameter. The semicolon and trailing space end the statement and change nothing
                ' else.
                .CommandText = "DELETE FROM [dbo].[" & GestContacts.TABLE_CONTACT & "] WHERE [" & GestContacts.ENTETE_CODE_CONTACT & "] = @Original_" & GestContacts.ENTETE_CODE_CONTACT & "; "
                ' DataRowVersion.Original matches what the adapter uses for deletes in any case,
                ' so this parameter and the client DELETE's Current one both receive the code as
                ' loaded. For a contact added and saved in this session, that code is the key
                ' lire_code stored, because the adapter accepted the row after the handler ran.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_CODE_CONTACT, _
                    SqlDbType.Int, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_CODE_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD
            ' The same key read-back as for clients: each inserted contact gets its server code
            ' before the next row is processed.
            AddHandler SQLDa.RowUpdated, AddressOf lire_code

            ' If a contact's client code refers to no stored client and the server enforces that
            ' link, the INSERT throws and the save stops at that row, leaving earlier rows saved.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Saves the client type lookup, a one-column table whose value is itself the identifier. The
    ''' INSERT supplies that value, so nothing needs reading back from the server and no RowUpdated
    ''' handler is attached. Renames use an UPDATE that finds the row by its old value, and deletes
    ''' find it by the value as loaded. Returns the number of rows written, 0 when Cible has no
    ''' pending change.
    ''' </summary>
    Function sauver_type_client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable) Implements IDonnees.sauver_type_client
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestClients.TABLE_TYPE_CLIENT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Worked case: a row loaded as A and edited to B has Original A and Current B, so
                ' the command becomes SET col = B WHERE col = A. If no stored row still holds A,
                ' zero rows change and the adapter throws DBConcurrencyException.
                .CommandText = "UPDATE [dbo].[" & GestClients.TABLE_TYPE_CLIENT & "] SET " & _
                    "[" & GestClients.ENTETE_TYPE_CLIENT & "] = @" & GestClients.ENTETE_TYPE_CLIENT & " " & _
                    "WHERE [" & GestClients.ENTETE_TYPE_CLIENT & "] = @Original_" & GestClients.ENTETE_TYPE_CLIENT & ";"
                ' Current version, the new value written by SET.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Original version, the value the row had when loaded or last saved, used by the
                ' WHERE clause. Both parameters share one source column and differ only in version
                ' and name.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With
            'insert
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The value is written exactly as the row holds it. Whether a value already stored
                ' is accepted a second time is up to the server's constraints on this table.
                .CommandText = "INSERT INTO [dbo].[" & GestClients.TABLE_TYPE_CLIENT & "] (" & _
                    "[" & GestClients.ENTETE_TYPE_CLIENT & "]" & _
                    ") VALUES (" & _
                    "@" & GestClients.ENTETE_TYPE_CLIENT & ");"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))


            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The extra parentheses around the condition change nothing. The row is matched by
                ' its value as loaded, so a row renamed locally and then deleted removes the
                ' stored old value.
                .CommandText = "DELETE FROM [dbo].[" & GestClients.TABLE_TYPE_CLIENT & "] " & _
                    "WHERE (([" & GestClients.ENTETE_TYPE_CLIENT & "] = @Original_" & GestClients.ENTETE_TYPE_CLIENT & "))"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestClients.ENTETE_TYPE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_TYPE_CLIENT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD

            ' Unlike sauver_client, no handler is attached, because each row supplies its own
            ' identifying value.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Saves the client category lookup exactly as sauver_type_client saves types: one column, the
    ''' value as identifier, rename by old value, delete by loaded value, and no key read-back.
    ''' </summary>
    Function sauver_categorie_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable) Implements IDonnees.sauver_categorie_client
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestClients.TABLE_CATEGORIE_CLIENT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Worked case: renaming category X to Y sends SET col = Y WHERE col = X. Clients
                ' whose category column still holds X are not touched by this command, which
                ' writes only the category table.
                .CommandText = "UPDATE [dbo].[" & GestClients.TABLE_CATEGORIE_CLIENT & "] SET " & _
                    "[" & GestClients.ENTETE_CATEGORIE_CLIENT & "] = @" & GestClients.ENTETE_CATEGORIE_CLIENT & " " & _
                    "WHERE [" & GestClients.ENTETE_CATEGORIE_CLIENT & "] = @Original_" & GestClients.ENTETE_CATEGORIE_CLIENT & ";"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                ' Reads the pre-edit value, so the WHERE clause finds the row as the server last
                ' stored it.
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With
            'insert
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO [dbo].[" & GestClients.TABLE_CATEGORIE_CLIENT & "] (" & _
                    "[" & GestClients.ENTETE_CATEGORIE_CLIENT & "]" & _
                    ") VALUES (" & _
                    "@" & GestClients.ENTETE_CATEGORIE_CLIENT & ");"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))


            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Deletes by the loaded value. Whether a client still using that category blocks
                ' the DELETE depends on the server's constraints.
                .CommandText = "DELETE FROM [dbo].[" & GestClients.TABLE_CATEGORIE_CLIENT & "] " & _
                    "WHERE (([" & GestClients.ENTETE_CATEGORIE_CLIENT & "] = @Original_" & GestClients.ENTETE_CATEGORIE_CLIENT & "))"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestClients.ENTETE_CATEGORIE_CLIENT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestClients.ENTETE_CATEGORIE_CLIENT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD

            ' An empty or unchanged Cible sends nothing and yields 0.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Saves the contact function lookup in the same one-column pattern: the value as identifier,
    ''' UPDATE by old value, DELETE by loaded value, and no key read-back.
    ''' </summary>
    Function sauver_fonction_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable) Implements IDonnees.sauver_fonction_contact
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestContacts.TABLE_FONCTION_CONTACT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' The same header constant names this column and the function column of the
                ' contact table. A rename here rewrites only this table, so contacts holding the
                ' old value keep it.
                .CommandText = "UPDATE [dbo].[" & GestContacts.TABLE_FONCTION_CONTACT & "] SET " & _
                    "[" & GestContacts.ENTETE_FONCTION_CONTACT & "] = @" & GestContacts.ENTETE_FONCTION_CONTACT & " " & _
                    "WHERE [" & GestContacts.ENTETE_FONCTION_CONTACT & "] = @Original_" & GestContacts.ENTETE_FONCTION_CONTACT & ";"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With
            'insert
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO [dbo].[" & GestContacts.TABLE_FONCTION_CONTACT & "] (" & _
                    "[" & GestContacts.ENTETE_FONCTION_CONTACT & "]" & _
                    ") VALUES (" & _
                    "@" & GestContacts.ENTETE_FONCTION_CONTACT & ");"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))


            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Matched by the loaded value; a function edited and deleted before saving removes
                ' the stored value, not the edited one.
                .CommandText = "DELETE FROM [dbo].[" & GestContacts.TABLE_FONCTION_CONTACT & "] " & _
                    "WHERE (([" & GestContacts.ENTETE_FONCTION_CONTACT & "] = @Original_" & GestContacts.ENTETE_FONCTION_CONTACT & "))"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_FONCTION_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_FONCTION_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD

            ' A rename that matches no stored row throws DBConcurrencyException and stops the save
            ' at that row.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Saves the contact genre lookup in the same one-column pattern as the other lookups, with no
    ''' key read-back.
    ''' </summary>
    Function sauver_genre_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable) Implements IDonnees.sauver_genre_contact
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestContacts.TABLE_GENRE_CONTACT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Worked case: a genre loaded as G1 and edited to G2 sends SET col = G2 WHERE col
                ' = G1. Contacts still holding G1 are not changed by this command.
                .CommandText = "UPDATE [dbo].[" & GestContacts.TABLE_GENRE_CONTACT & "] SET " & _
                    "[" & GestContacts.ENTETE_GENRE_CONTACT & "] = @" & GestContacts.ENTETE_GENRE_CONTACT & " " & _
                    "WHERE [" & GestContacts.ENTETE_GENRE_CONTACT & "] = @Original_" & GestContacts.ENTETE_GENRE_CONTACT & ";"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With
            'insert
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO [dbo].[" & GestContacts.TABLE_GENRE_CONTACT & "] (" & _
                    "[" & GestContacts.ENTETE_GENRE_CONTACT & "]" & _
                    ") VALUES (" & _
                    "@" & GestContacts.ENTETE_GENRE_CONTACT & ");"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))


            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Removes the stored row whose value equals the row's Original version.
                .CommandText = "DELETE FROM [dbo].[" & GestContacts.TABLE_GENRE_CONTACT & "] " & _
                    "WHERE (([" & GestContacts.ENTETE_GENRE_CONTACT & "] = @Original_" & GestContacts.ENTETE_GENRE_CONTACT & "))"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_GENRE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_GENRE_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD

            ' Returns the rows written; a failure leaves later rows pending for the next call.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Saves the contact type lookup in the same one-column pattern as the other lookups: rename by
    ''' old value, delete by loaded value, count of rows written returned.
    ''' </summary>
    Function sauver_type_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable) Implements IDonnees.sauver_type_contact
        'Déclarations
        Dim SQLDb As New SqlConnection()
        Dim SQLCmd As New SqlCommand() '  requette SELECT
        Dim SQLCmdU As New SqlCommand() 'requette UPDATE
        Dim SQLCmdI As New SqlCommand() 'requette INSERT
        Dim SQLCmdD As New SqlCommand() 'requette DELETE
        Dim SQLDa As New SqlDataAdapter()
        Dim res As Integer
        Try
            'chaine de connexion
            SQLDb.ConnectionString = Connexion.ChaineConnexion()
            'initialisation resultat
            res = 0
            'information de la commande
            With SQLCmd
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM " & GestContacts.TABLE_TYPE_CONTACT
            End With
            'update
            With SQLCmdU
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Worked case: a type loaded as T1 and edited to T2 sends SET col = T2 WHERE col =
                ' T1.
                .CommandText = "UPDATE [dbo].[" & GestContacts.TABLE_TYPE_CONTACT & "] SET " & _
                    "[" & GestContacts.ENTETE_TYPE_CONTACT & "] = @" & GestContacts.ENTETE_TYPE_CONTACT & " " & _
                    "WHERE [" & GestContacts.ENTETE_TYPE_CONTACT & "] = @Original_" & GestContacts.ENTETE_TYPE_CONTACT & ";"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With
            'insert
            With SQLCmdI
                .Connection = SQLDb
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO [dbo].[" & GestContacts.TABLE_TYPE_CONTACT & "] (" & _
                    "[" & GestContacts.ENTETE_TYPE_CONTACT & "]" & _
                    ") VALUES (" & _
                    "@" & GestContacts.ENTETE_TYPE_CONTACT & ");"
                .Parameters.Add( _
                    New SqlParameter( _
                    "@" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Current, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))


            End With
            'delete
            With SQLCmdD
                .Connection = SQLDb
                .CommandType = CommandType.Text
                ' Written without the parentheses and trailing semicolon of the other lookup
                ' deletes; the condition is the same.
                .CommandText = "DELETE FROM [dbo].[" & GestContacts.TABLE_TYPE_CONTACT & "] " & _
                    "WHERE [" & GestContacts.ENTETE_TYPE_CONTACT & "] = @Original_" & GestContacts.ENTETE_TYPE_CONTACT
                .Parameters.Add( _
                    New SqlParameter( _
                    "@Original_" & GestContacts.ENTETE_TYPE_CONTACT, _
                    SqlDbType.Char, _
                    0, _
                    ParameterDirection.Input, _
                    0, _
                    0, _
                    GestContacts.ENTETE_TYPE_CONTACT, _
                    DataRowVersion.Original, _
                    False, _
                    Nothing, _
                    "", _
                    "", _
                    ""))

            End With


            SQLDa.SelectCommand = SQLCmd
            SQLDa.UpdateCommand = SQLCmdU
            SQLDa.InsertCommand = SQLCmdI
            SQLDa.DeleteCommand = SQLCmdD

            ' With no pending change in Cible, no command runs and 0 is returned.
            res = SQLDa.Update(Cible)

        Catch ex As Exception
            Throw (ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' After each INSERT of a client or contact, reads the key that the server gave the row into
    ''' it, on the connection that the update still holds open, so that a later update of the row,
    ''' or a contact of the client, carries the stored key.
    ''' </summary>
    Private Sub lire_code(ByVal sender As Object, ByVal e As SqlRowUpdatedEventArgs)
        ' Runs for every row the adapter processes. Updates and deletes are skipped because those
        ' rows already carry their key, and so is a failed insert, whose status is ErrorsOccurred
        ' rather than Continue, because no new identity exists to read.
        If e.StatementType = StatementType.Insert And e.Status = UpdateStatus.Continue Then
            ' @@IDENTITY is the last identity value the server produced in this session, and the
            ' session is the one the INSERT just used, so it returns that INSERT's new key. If the
            ' INSERT produced no identity value, NULL comes back.
            Dim SQLCmd As New SqlCommand("SELECT @@IDENTITY", e.Command.Connection)
            ' ExecuteScalar returns the identity as a Decimal, which the DataRow converts to the
            ' key column's type when storing it. PrimaryKey(0) takes the first key column, so
            ' Cible must declare a primary key, and only that first column is set. The adapter
            ' accepts the row after this handler returns, so the new key also becomes the row's
            ' Original value.
            e.Row(e.Row.Table.PrimaryKey(0)) = SQLCmd.ExecuteScalar()
        End If
    End Sub
#End Region

End Class
