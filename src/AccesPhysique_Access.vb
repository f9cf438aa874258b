' Reads and writes the sales-management tables of an Access database through OLE DB, moving rows
' between the database and the typed tables of GESTION_COMMERCIALEDataSet. Each Charger_ method
' fills one typed table with all the rows of one database table. Each sauver_ method sends the
' added, changed and deleted rows of one typed table back through an OleDbDataAdapter and returns
' the count of rows written. Every method builds its own connection from the string that
' Connexion.ChaineConnexion reads from the application settings, so no connection or command is
' shared between calls. For CLIENT and CONTACT, the lire_code handler copies each new autonumber
' key into its row during the save, so a contact of a new client can carry the client's stored key
' only after sauver_client has run for that client.
Imports System.Data.OleDb
''' <summary>
''' Every public method implements a member of IDonnees, and the class has no fields, so calls do
''' not depend on each other through instance state; only the saved data links them, as in the
''' client-before-contact order of saves.
''' </summary>
Public Class AccesPhysique_Access
    Implements IDonnees

    ''' <summary>
    ''' Loads every row of FONCTION_CONTACT into Cible. The connection is never opened here: Fill
    ''' opens a closed connection itself and closes it again when done. The same steps repeat in
    ''' each Charger_ method, which differ only in the table named and the typed table filled.
    ''' </summary>
    Public Sub Charger_Fonction_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable) Implements IDonnees.Charger_Fonction_Contact
        ' A fresh connection for each call, left closed; Fill takes care of opening and closing
        ' it.
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        ' The string is read at each call, so a changed setting takes effect on the next load
        ' without creating a new instance of this class.
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        ' SELECT * returns columns under their database names, and Fill matches them to the typed
        ' columns by name; under the adapter's default MissingSchemaAction, a database column with
        ' no typed column of the same name is added to Cible as a new column.
        MaCommande.CommandText = "SELECT * FROM FONCTION_CONTACT"
        MonAdaptateur.SelectCommand = MaCommande
        ' Fill adds to whatever Cible already holds: where Cible has a primary key, an incoming
        ' row whose key is already present overwrites that row, and without a key a second call
        ' adds every row again.
        MonAdaptateur.Fill(Cible)
    End Sub
    ''' <summary>
    ''' Same load pattern for GENRE_CONTACT; an empty database table adds no rows and raises no
    ''' error.
    ''' </summary>
    Public Sub Charger_Genre_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable) Implements IDonnees.Charger_Genre_Contact
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM GENRE_CONTACT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub

    ''' <summary>
    ''' Same load pattern for TYPE_CONTACT. A bad connection string or a missing table surfaces as
    ''' an exception from Fill, since nothing here catches it.
    ''' </summary>
    Public Sub Charger_Type_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable) Implements IDonnees.Charger_Type_Contact
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM TYPE_CONTACT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub
    ''' <summary>
    ''' Loads every CONTACT row of every client together, code_client included, so any filtering by
    ''' client is done on the loaded table.
    ''' </summary>
    Public Sub Charger_Contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable) Implements IDonnees.Charger_Contact
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM CONTACT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub
    ''' <summary>
    ''' Fill accepts the changes of each loaded row, so the rows arrive Unchanged and a later
    ''' sauver_type_client on the same table sends only the edits made after this load.
    ''' </summary>
    Public Sub Charger_Type_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable) Implements IDonnees.Charger_Type_Client
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM TYPE_CLIENT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub
    ''' <summary>
    ''' Same load pattern for CATEGORIE_CLIENT; with no ORDER BY, the rows come in whatever order
    ''' the database returns them.
    ''' </summary>
    Public Sub Charger_Categorie_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable) Implements IDonnees.Charger_Categorie_Client
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM CATEGORIE_CLIENT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub
    ''' <summary>
    ''' Loads every CLIENT row, including code_client, the key that sauver_client uses to find a row
    ''' on update and delete.
    ''' </summary>
    Public Sub Charger_Client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable) Implements IDonnees.Charger_Client
        Dim MaConnection As New OleDbConnection
        Dim MonAdaptateur As OleDbDataAdapter
        MonAdaptateur = New OleDbDataAdapter
        Dim MaCommande As New OleDbCommand
        MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
        MaCommande.Connection = MaConnection
        MaCommande.CommandType = CommandType.Text
        MaCommande.CommandText = "SELECT * FROM CLIENT"
        MonAdaptateur.SelectCommand = MaCommande
        MonAdaptateur.Fill(Cible)
    End Sub

    ''' <summary>
    ''' Saves the pending changes of Cible to CLIENT and returns, boxed in an Object, the number of
    ''' rows written. The adapter looks at each row's RowState: Added rows run the INSERT, Modified
    ''' rows the UPDATE, Deleted rows the DELETE, and Unchanged rows are skipped, so a table with no
    ''' changes returns 0 without touching the database. Each parameter takes its value from the
    ''' column of the row that its SourceColumn names.
    ''' </summary>
    Public Function sauver_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CLIENTDataTable) As Object Implements IDonnees.sauver_client
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand

            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM CLIENT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' OLE DB placeholders are positional: each ? is filled from the parameter at the
                ' same index, and parameter names are ignored. The eleven parameters below must
                ' therefore stay in the order of the columns in this text, with code_client last
                ' for the WHERE clause.
                .CommandText = "UPDATE CLIENT SET type_client = ?, categorie_client = ?, nom_client = ?, addresse_client = ?, code_postal_client = ?, ville_client = ?, telephone_client = ?, portable_client = ?, fax_client = ?, site_web_client = ? WHERE code_client = ? "
                ' The arguments are name, type, size 0 (taken from the value), input direction,
                ' precision and scale 0, source column, the row version to read, no null mapping
                ' and no fixed value, so the value comes from the row at save time.
                .Parameters.Add(New OleDbParameter("type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("nom_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nom_client", DataRowVersion.Current, False, Nothing))
                ' LongVarWChar sends the address as long text, while the other text fields go as
                ' WChar.
                .Parameters.Add(New OleDbParameter("addresse_client", OleDbType.LongVarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse_client", DataRowVersion.Current, False, Nothing))
                ' Sent as a 32-bit integer, like telephone_client, portable_client, fax_client and
                ' code_client, so the row values in these columns must convert to Int32.
                .Parameters.Add(New OleDbParameter("code_postal_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_postal_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("ville_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ville_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("telephone_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telephone_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("portable_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "portable_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fax_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("site_web_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "site_web_client", DataRowVersion.Current, False, Nothing))
                ' The row to update is found by its current code_client. For a client added in an
                ' earlier save, that is the key lire_code wrote into the row then.
                .Parameters.Add(New OleDbParameter("code_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_client", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' code_client is left out, so a new client's key comes from the database and not
                ' from the row in Cible; lire_code reads it back into the row.
                .CommandText = "INSERT INTO CLIENT (type_client, categorie_client, nom_client, addresse_client, code_postal_client, ville_client, telephone_client, portable_client, fax_client, site_web_client) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' Ten parameters for the ten ? in column order; there is no code_client parameter
                ' because the INSERT leaves that column out.
                .Parameters.Add(New OleDbParameter("type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("nom_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nom_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("addresse_client", OleDbType.LongVarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("code_postal_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_postal_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("ville_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ville_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("telephone_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telephone_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("portable_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "portable_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fax_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("site_web_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "site_web_client", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' A client is deleted by its key alone. If no CLIENT row has that key, the command
                ' affects zero rows and the adapter's Update throws DBConcurrencyException.
                .CommandText = "DELETE FROM CLIENT WHERE code_client = ? "
                .Parameters.Add(New OleDbParameter("code_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_client", DataRowVersion.Current, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete
            ' The handler is attached to this adapter only, which is created anew on each call, so
            ' it runs for this save alone and is not attached again across calls.
            AddHandler MonAdaptateur.RowUpdated, AddressOf lire_code

            ' If the connection is closed, Update opens it, keeps it open while it sends the rows
            ' and closes it at the end; lire_code relies on this open connection. Each row that is
            ' sent successfully has its changes accepted, so it is not sent again. The first
            ' failing row stops the save with an exception, and because no transaction is opened,
            ' the rows already written stay in the database.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            ' The exception is raised again to the caller, so a failed save never returns a count.
            Throw ex
        End Try

        ' The Integer count goes back boxed in an Object; for example, one insert, one update and
        ' one delete give 3.
        Return nbr
    End Function

    ''' <summary>
    ''' Saves the pending changes of Cible to CONTACT in the same way as sauver_client: each row's
    ''' state picks the INSERT, UPDATE or DELETE below, lire_code reads new keys back, and the boxed
    ''' count of rows written is returned.
    ''' </summary>
    Public Function sauver_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.CONTACTDataTable) As Object Implements IDonnees.sauver_contact
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand

            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM CONTACT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' There are sixteen positional ?: fifteen SET columns, then code_contact for the
                ' WHERE. They match the parameter list below one for one, so moving a column in
                ' this text means moving its parameter too.
                .CommandText = "UPDATE CONTACT SET code_client = ?, type_contact = ?, genre_contact = ?,fonction_contact = ?, nom_contact = ?, prenom_contact = ?, addresse_contact = ?, addresse2_contact = ?, ville_contact = ?, codepostal_contact = ?,pays_contact = ?, email_contact = ?, telephone_contact = ?, portable_contact = ?, fax_contact = ? WHERE code_contact = ? "
                ' code_client is written on update as well, so changing it in the row moves the
                ' contact to another client.
                .Parameters.Add(New OleDbParameter("code_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("type_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("genre_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fonction_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("nom_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nom_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("prenom_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "prenom_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("addresse_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("addresse2_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse2_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("ville_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ville_contact", DataRowVersion.Current, False, Nothing))
                ' The postal code and the phone numbers are sent as text here, while sauver_client
                ' sends its postal code and phone numbers as integers.
                .Parameters.Add(New OleDbParameter("codepostal_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "codepostal_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("pays_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "pays_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("email_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("telephone_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telephone_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("portable_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "portable_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fax_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax_contact", DataRowVersion.Current, False, Nothing))
                ' The contact is found by its current code_contact.
                .Parameters.Add(New OleDbParameter("code_contact", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_contact", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' code_contact is left out, so a new contact's key comes from the database, and
                ' lire_code reads it back into the row.
                ' code_client is inserted from the row, so the row must carry the key of the
                ' client it belongs to.
                .CommandText = "INSERT INTO CONTACT (code_client, type_contact, genre_contact, fonction_contact, nom_contact, prenom_contact, addresse_contact, addresse2_contact, ville_contact, codepostal_contact, pays_contact, email_contact, telephone_contact, portable_contact, fax_contact) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' Fifteen parameters for the fifteen ? of the INSERT, starting with code_client.
                .Parameters.Add(New OleDbParameter("code_client", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("type_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("genre_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fonction_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("nom_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nom_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("prenom_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "prenom_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("addresse_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("addresse2_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addresse2_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("ville_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ville_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("codepostal_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "codepostal_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("pays_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "pays_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("email_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("telephone_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telephone_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("portable_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "portable_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("fax_contact", OleDbType.VarWChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax_contact", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' A contact is deleted by code_contact alone, and its client row is not touched.
                .CommandText = "DELETE FROM CONTACT WHERE code_contact = ? "
                .Parameters.Add(New OleDbParameter("code_contact", OleDbType.Integer, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "code_contact", DataRowVersion.Current, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete
            ' The same handler as for clients writes the new code_contact into PrimaryKey(0) of
            ' the contact table, so that table must declare its key.
            AddHandler MonAdaptateur.RowUpdated, AddressOf lire_code

            ' Inserted, updated and deleted contacts are counted together in one total.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr
    End Function

    ''' <summary>
    ''' Saves the pending changes of Cible to the TYPE_CLIENT lookup table, whose single column,
    ''' type_client, holds the value itself; the table and its column share that name. There is no
    ''' generated key here, so no lire_code handler is attached. Rows are found by their value as it
    ''' was when loaded, which is why the Original row version is used.
    ''' </summary>
    Public Function sauver_type_client(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CLIENTDataTable) As Object Implements IDonnees.sauver_type_client
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand

            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM TYPE_CLIENT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' Renaming works in place: a row loaded as A and edited to B runs SET type_client
                ' = B WHERE type_client = A. If no stored row still holds A, zero rows change and
                ' Update throws DBConcurrencyException.
                .CommandText = "UPDATE `type_client` SET `type_client` = ? WHERE ((`type_client` = ?))"
                .Parameters.Add(New OleDbParameter("type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Current, False, Nothing))
                ' The Original version makes the WHERE match the stored value; with Current, the
                ' update would look for B and find no row.
                .Parameters.Add(New OleDbParameter("Original_type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Original, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' Access table names are not case-sensitive, so `type_client` here and TYPE_CLIENT
                ' in the SELECT name the same table.
                .CommandText = "INSERT INTO `type_client` (`type_client`) VALUES (?)"
                .Parameters.Add(New OleDbParameter("type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM `type_client` WHERE ((`type_client` = ?))"
                ' A deleted row has no Current version, so the value to delete is read from
                ' Original.
                .Parameters.Add(New OleDbParameter("Original_type_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_client", DataRowVersion.Original, False, Nothing))
            End With

            ' No RowUpdated handler is attached, because the inserted value is already the whole
            ' row.
            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete

            ' The count covers inserts, renames and deletes of lookup values together.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr

    End Function

    ''' <summary>
    ''' The same value-as-key save as sauver_type_client, applied to CATEGORIE_CLIENT and its single
    ''' categorie_client column.
    ''' </summary>
    Public Function sauver_categorie_client(ByVal Cible As GESTION_COMMERCIALEDataSet.CATEGORIE_CLIENTDataTable) As Object Implements IDonnees.sauver_categorie_client
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand

            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM CATEGORIE_CLIENT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' Order matters here: the new value fills the first ?, and the value as loaded
                ' fills the second.
                .CommandText = "UPDATE `categorie_client` SET `categorie_client` = ? WHERE ((`categorie_client` = ?))"
                .Parameters.Add(New OleDbParameter("categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("Original_categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Original, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO `categorie_client` (`categorie_client`) VALUES (?)"
                .Parameters.Add(New OleDbParameter("categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM `categorie_client` WHERE ((`categorie_client` = ?))"
                ' Deletes by the value as loaded, so any stored row holding the same value is
                ' removed by the same statement.
                .Parameters.Add(New OleDbParameter("Original_categorie_client", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "categorie_client", DataRowVersion.Original, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete

            ' A table with only Unchanged rows sends nothing and returns 0.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr
    End Function

    ''' <summary>
    ''' The same value-as-key save for FONCTION_CONTACT; the CONTACT table has a column of the same
    ''' name.
    ''' </summary>
    Public Function sauver_fonction_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.FONCTION_CONTACTDataTable) As Object Implements IDonnees.sauver_fonction_contact
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand


            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM FONCTION_CONTACT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' The new value first and the original value second, matching the two parameters
                ' below.
                .CommandText = "UPDATE `fonction_contact` SET `fonction_contact` = ? WHERE ((`fonction_contact` = ?))"
                .Parameters.Add(New OleDbParameter("fonction_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("Original_fonction_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Original, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO `fonction_contact` (`fonction_contact`) VALUES (?)"
                .Parameters.Add(New OleDbParameter("fonction_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM `fonction_contact` WHERE ((`fonction_contact` = ?))"
                .Parameters.Add(New OleDbParameter("Original_fonction_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fonction_contact", DataRowVersion.Original, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete

            ' Renames that no longer find their original value stop the save here with
            ' DBConcurrencyException.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr
    End Function

    ''' <summary>
    ''' The same value-as-key save for GENRE_CONTACT.
    ''' </summary>
    Public Function sauver_genre_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.GENRE_CONTACTDataTable) As Object Implements IDonnees.sauver_genre_contact
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand


            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM GENRE_CONTACT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' Renaming edits the stored value in place, found by its value as loaded.
                .CommandText = "UPDATE `genre_contact` SET `genre_contact` = ? WHERE ((`genre_contact` = ?))"
                .Parameters.Add(New OleDbParameter("genre_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("Original_genre_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Original, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO `genre_contact` (`genre_contact`) VALUES (?)"
                .Parameters.Add(New OleDbParameter("genre_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM `genre_contact` WHERE ((`genre_contact` = ?))"
                .Parameters.Add(New OleDbParameter("Original_genre_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "genre_contact", DataRowVersion.Original, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete

            ' Returns the count of lookup rows written, boxed in an Object.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr

    End Function

    ''' <summary>
    ''' The same value-as-key save for TYPE_CONTACT, the last of the lookup tables.
    ''' </summary>
    Public Function sauver_type_contact(ByVal Cible As GESTION_COMMERCIALEDataSet.TYPE_CONTACTDataTable) As Object Implements IDonnees.sauver_type_contact
        Dim nbr As Integer
        Try


            Dim MaConnection As New OleDbConnection
            Dim MonAdaptateur As New OleDbDataAdapter
            Dim MaCommandeSelect As New OleDbCommand
            Dim MaCommandeUpdate As New OleDbCommand
            Dim MaCommandeInsert As New OleDbCommand
            Dim MaCommandeDelete As New OleDbCommand


            MaConnection.ConnectionString = AccesPhysique_Access.Connexion.ChaineConnexion
            nbr = 0

            With MaCommandeSelect
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM TYPE_CONTACT"
            End With

            With MaCommandeUpdate
                .Connection = MaConnection
                .CommandType = CommandType.Text
                ' A row loaded as A and edited to B becomes B in the database, provided A is still
                ' stored.
                .CommandText = "UPDATE `type_contact` SET `type_contact` = ? WHERE ((`type_contact` = ?))"
                .Parameters.Add(New OleDbParameter("type_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Current, False, Nothing))
                .Parameters.Add(New OleDbParameter("Original_type_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Original, False, Nothing))
            End With

            With MaCommandeInsert
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO `type_contact` (`type_contact`) VALUES (?)"
                .Parameters.Add(New OleDbParameter("type_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Current, False, Nothing))
            End With

            With MaCommandeDelete
                .Connection = MaConnection
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM `type_contact` WHERE ((`type_contact` = ?))"
                .Parameters.Add(New OleDbParameter("Original_type_contact", OleDbType.WChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_contact", DataRowVersion.Original, False, Nothing))
            End With

            MonAdaptateur.SelectCommand = MaCommandeSelect
            MonAdaptateur.UpdateCommand = MaCommandeUpdate
            MonAdaptateur.InsertCommand = MaCommandeInsert
            MonAdaptateur.DeleteCommand = MaCommandeDelete

            ' As in every save, a failing row stops the rest, and the rows already written stay in
            ' the database.
            nbr = MonAdaptateur.Update(Cible)
        Catch ex As Exception
            Throw ex
        End Try
        Return nbr

    End Function

    ''' <summary>
    ''' After each INSERT of a client or contact, reads the key that the database gave the row into
    ''' it, on the connection that the update still holds open, so that a later update of the row,
    ''' or a contact of the client, carries the stored key.
    ''' </summary>
    Private Sub lire_code(ByVal sender As Object, ByVal e As System.Data.Common.RowUpdatedEventArgs)
        ' Only successful inserts are handled: an update or a delete produces no new key, and a
        ' failed insert, whose Status is ErrorsOccurred, has no stored row to read a key from.
        If e.StatementType = StatementType.Insert And e.Status = UpdateStatus.Continue Then
            Dim MaCommande As New OleDbCommand
            ' The same connection is needed because @@IDENTITY returns the last autonumber
            ' generated on the connection it runs on, so a new connection would not see the value
            ' from this insert.
            MaCommande.Connection = e.Command.Connection
            MaCommande.CommandType = CommandType.Text
            MaCommande.CommandText = "SELECT @@IDENTITY"
            ' The key goes into the first column of the table's PrimaryKey, so the typed table
            ' must declare a single-column primary key; without one, PrimaryKey(0) throws. For
            ' example, if the database gives a new client 57, the row's code_client becomes 57
            ' before the adapter accepts its changes, and it stays 57 afterward.
            e.Row(e.Row.Table.PrimaryKey(0)) = MaCommande.ExecuteScalar()
        End If
    End Sub

    ''' <summary>
    ''' Holds only the source of the connection string, which every method above uses.
    ''' </summary>
    Public Class Connexion
        Public Shared Function ChaineConnexion() As String
            ' Read from the application settings at every call, with no caching in this class.
            Return My.Settings.ChaineConnexion
        End Function
    End Class


End Class
