Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' Une connexion TDS : PRELOGIN, LOGIN7, lots SQL et appels sp_executesql, exécutés sur la base
''' SQLite choisie à la connexion.
''' </summary>
Friend Class Session

    Private Const TAILLE_PAQUET As Integer = 4096
    Private Shared ReadOnly oCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly oAnsi As Encoding = Encoding.GetEncoding(1252)

    Private ReadOnly oFlux As Stream
    Private ReadOnly bInstance As Boolean
    Private oBase As SqliteConnection

    Public Sub New(ByVal oFlux As Stream, ByVal bInstance As Boolean)
        Me.oFlux = oFlux
        Me.bInstance = bInstance
    End Sub

    Public Sub Servir()
        Try
            Do
                Dim nType As Integer
                Dim oMessage As Byte() = Lire(nType)
                If oMessage Is Nothing Then Exit Do
                Journal("message " & nType & " (" & oMessage.Length & " octets)")
                Select Case nType
                    Case &H12 : Envoyer(&H4, PreLogin())
                    Case &H10
                        Dim oReponse As New MemoryStream
                        Dim bAccepte As Boolean = Login(oMessage, New BinaryWriter(oReponse))
                        Envoyer(&H4, oReponse.ToArray())
                        If Not bAccepte Then Exit Do
                    Case &H1 : Envoyer(&H4, Lot(oMessage))
                    Case &H3 : Envoyer(&H4, Rpc(oMessage))
                    Case &H6 : Envoyer(&H4, Fin(&HFD, &H20, 0))
                    Case Else : Envoyer(&H4, Fin(&HFD, 0, 0))
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Journal(ex.ToString)
        Finally
            If oBase IsNot Nothing Then oBase.Dispose()
            oFlux.Dispose()
        End Try
    End Sub

#Region " Paquets "

    ''' <summary>
    ''' Lit un message entier (ses paquets jusqu'au dernier) ; Nothing à la fin du flux.
    ''' </summary>
    Private Function Lire(ByRef nType As Integer) As Byte()
        Dim oMessage As New MemoryStream
        Do
            Dim oEntete As Byte() = LireOctets(8)
            If oEntete Is Nothing Then Return Nothing
            nType = oEntete(0)
            Dim nLongueur As Integer = (CInt(oEntete(2)) << 8) Or oEntete(3)
            Dim oDonnees As Byte() = LireOctets(nLongueur - 8)
            If oDonnees Is Nothing Then Return Nothing
            oMessage.Write(oDonnees, 0, oDonnees.Length)
            If (oEntete(1) And &H1) <> 0 Then Return oMessage.ToArray()
        Loop
    End Function

    Private Function LireOctets(ByVal nNombre As Integer) As Byte()
        Dim oOctets(nNombre - 1) As Byte
        Dim nLus As Integer = 0
        While nLus < nNombre
            Dim n As Integer = oFlux.Read(oOctets, nLus, nNombre - nLus)
            If n <= 0 Then Return Nothing
            nLus += n
        End While
        Return oOctets
    End Function

    Private Sub Envoyer(ByVal nType As Byte, ByVal oMessage As Byte())
        Dim nDebut As Integer = 0
        Dim nPaquet As Byte = 1
        Do
            Dim nTaille As Integer = Math.Min(TAILLE_PAQUET - 8, oMessage.Length - nDebut)
            Dim bDernier As Boolean = nDebut + nTaille >= oMessage.Length
            Dim nLongueur As Integer = nTaille + 8
            Dim oEntete As Byte() = {nType, CByte(If(bDernier, 1, 0)), CByte(nLongueur >> 8), CByte(nLongueur And &HFF), 0, 0, nPaquet, 0}
            oFlux.Write(oEntete, 0, 8)
            oFlux.Write(oMessage, nDebut, nTaille)
            nDebut += nTaille
            nPaquet = CByte((nPaquet + 1) Mod 256)
            If bDernier Then Exit Do
        Loop
        oFlux.Flush()
    End Sub

#End Region

#Region " Connexion "

    ''' <summary>
    ''' Réponse PRELOGIN : version, pas de chiffrement, instance acceptée, pas de MARS.
    ''' </summary>
    Private Function PreLogin() As Byte()
        Return {&H0, 0, 21, 0, 6, &H1, 0, 27, 0, 1, &H2, 0, 28, 0, 1, &H4, 0, 29, 0, 1, &HFF,
                15, 0, &H7, &HD0, 0, 0, &H2, &H0, &H0}
    End Function

    Private Shared Function Champ(ByVal oLogin As Byte(), ByVal nPosition As Integer) As String
        Dim nDebut As Integer = BitConverter.ToUInt16(oLogin, nPosition)
        Dim nLongueur As Integer = BitConverter.ToUInt16(oLogin, nPosition + 2)
        Return Encoding.Unicode.GetString(oLogin, nDebut, nLongueur * 2)
    End Function

    ''' <summary>
    ''' LOGIN7 : compte SQL Server (utilisateur et mot de passe) ou jeton Windows (SSPI), puis la
    ''' base : fichier attaché ou base du dossier. Retourne False quand la connexion est refusée.
    ''' </summary>
    Private Function Login(ByVal oLogin As Byte(), ByVal w As BinaryWriter) As Boolean
        Dim sUtilisateur As String = Champ(oLogin, 40)
        Dim oMotDePasse As Byte() = Encoding.Unicode.GetBytes(Champ(oLogin, 44))
        For i As Integer = 0 To oMotDePasse.Length - 1
            Dim b As Integer = oMotDePasse(i) Xor &HA5
            oMotDePasse(i) = CByte(((b And &HF) << 4) Or (b >> 4))
        Next
        Dim sMotDePasse As String = Encoding.Unicode.GetString(oMotDePasse)
        Dim sBase As String = Champ(oLogin, 68)
        Dim sFichier As String = Champ(oLogin, 82)
        Dim bWindows As Boolean = BitConverter.ToUInt16(oLogin, 80) > 0 OrElse (oLogin(25) And &H80) <> 0
        Dim bInstanceUtilisateur As Boolean = (oLogin(27) And &H4) <> 0
        Journal(String.Format("login '{0}' windows={1} base='{2}' fichier='{3}' instance={4}", sUtilisateur, bWindows, sBase, sFichier, bInstanceUtilisateur))

        ' Windows (SSPI) logins are accepted with no token exchange or check of any kind. SQL
        ' Server authenticates them through SSPI before it sends LOGINACK.
        If Not bWindows Then
            Dim sAttendu As String = Nothing
            If Not oComptes.TryGetValue(sUtilisateur, sAttendu) OrElse sAttendu <> sMotDePasse Then
                Return Refuser(w, 18456, String.Format("Login failed for user '{0}'.", sUtilisateur))
            End If
        End If
        If bInstanceUtilisateur AndAlso Not bWindows Then
            ' Comme SQL Server : seule une connexion Windows démarre une instance utilisateur.
            Return Refuser(w, 18456, String.Format("Login failed for user '{0}'. A user instance requires Windows Authentication.", sUtilisateur))
        End If

        If bInstanceUtilisateur AndAlso Not bInstance Then
            ' Instance utilisateur : le client se reconnecte sur le socket Unix, où le fichier est
            ' attaché.
            Changement(w, 19, "\\.\pipe\" & CheminInstance.Replace("/"c, "\"c))
            sBase = "master"
        ElseIf sFichier <> "" Then
            If Not File.Exists(sFichier) Then
                Return Refuser(w, 15350, String.Format("An attempt to attach an auto-named database for file {0} failed. A database with the same name exists, or specified file cannot be opened, or it is located on UNC share.", sFichier))
            End If
            oBase = Ouvrir(sFichier)
            sBase = Path.GetFileNameWithoutExtension(sFichier)
        ElseIf sBase <> "" AndAlso Not sBase.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            Dim sChemin As String = Path.Combine(sDossier, sBase & ".mdf")
            If Not File.Exists(sChemin) Then
                Return Refuser(w, 4060, String.Format("Cannot open database ""{0}"" requested by the login. The login failed.", sBase))
            End If
            oBase = Ouvrir(sChemin)
        Else
            ' With master, or with no database named, no SQLite file is opened, so every later
            ' query fails with error 208. SQL Server's master database can be queried.
            sBase = "master"
        End If

        Changement(w, 1, sBase)
        w.Write(CByte(&HE3)) : w.Write(CShort(3 + oCollation.Length)) : w.Write(CByte(7))
        w.Write(CByte(oCollation.Length)) : w.Write(oCollation) : w.Write(CByte(0))
        ' The packet size is always announced as 4096, whatever size the client asked for in
        ' LOGIN7. SQL Server grants the requested size within its limits.
        Changement(w, 4, TAILLE_PAQUET.ToString)
        Dim oNom As Byte() = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        w.Write(CByte(&HAD)) : w.Write(CShort(1 + 4 + 1 + oNom.Length + 4))
        w.Write(CByte(1)) : w.Write(New Byte() {&H74, 0, 0, &H4})
        w.Write(CByte(oNom.Length \ 2)) : w.Write(oNom)
        w.Write(New Byte() {15, 0, &H7, &HD0})
        w.Write(Fin(&HFD, 0, 0))
        Return True
    End Function

    Private Shared Function Ouvrir(ByVal sFichier As String) As SqliteConnection
        Dim oConnexion As New SqliteConnection("Data Source=" & sFichier & ";FailIfMissing=True")
        oConnexion.Open()
        Return oConnexion
    End Function

    Private Shared Sub Changement(ByVal w As BinaryWriter, ByVal nType As Byte, ByVal sValeur As String)
        Dim oValeur As Byte() = Encoding.Unicode.GetBytes(sValeur)
        w.Write(CByte(&HE3)) : w.Write(CShort(1 + 1 + oValeur.Length + 1)) : w.Write(nType)
        w.Write(CByte(sValeur.Length)) : w.Write(oValeur) : w.Write(CByte(0))
    End Sub

    Private Function Refuser(ByVal w As BinaryWriter, ByVal nNumero As Integer, ByVal sMessage As String) As Boolean
        Erreur(w, nNumero, 14, sMessage)
        w.Write(Fin(&HFD, &H2, 0))
        Return False
    End Function

#End Region

#Region " Requêtes "

    ''' <summary>
    ''' Lot SQL : après les ALL_HEADERS, le texte en UTF-16.
    ''' </summary>
    Private Function Lot(ByVal oMessage As Byte()) As Byte()
        Dim nEntetes As Integer = BitConverter.ToInt32(oMessage, 0)
        Dim sSql As String = Encoding.Unicode.GetString(oMessage, nEntetes, oMessage.Length - nEntetes)
        Dim oReponse As New MemoryStream
        Dim w As New BinaryWriter(oReponse)
        If Executer(sSql, New Dictionary(Of String, Object), w, &HFD) Then
            Return oReponse.ToArray()
        End If
        w.Write(Fin(&HFD, &H2, 0))
        Return oReponse.ToArray()
    End Function

    ''' <summary>
    ''' Appel RPC : sp_executesql (procédure 10) avec @stmt, la déclaration @params et les valeurs.
    ''' </summary>
    Private Function Rpc(ByVal oMessage As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(oMessage))
        r.ReadBytes(r.ReadInt32() - 4)
        Dim nNom As Integer = r.ReadUInt16()
        Dim sProcedure As String = If(nNom = &HFFFF, "#" & r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(nNom * 2)))
        r.ReadUInt16()
        Dim oValeurs As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < r.BaseStream.Length
            Dim sNom As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            oValeurs.Add(New KeyValuePair(Of String, Object)(sNom, Valeur(r)))
        End While
        Journal("rpc " & sProcedure & " : " & String.Join(", ", oValeurs.Select(Function(p) p.Key & "=" & Convert.ToString(p.Value))))

        Dim oReponse As New MemoryStream
        Dim w As New BinaryWriter(oReponse)
        Dim bReussi As Boolean = False
        ' Only sp_executesql is run. Any other procedure, whether given by name or by number, gets
        ' error 2812, where SQL Server would run it if it exists.
        If sProcedure = "#10" OrElse sProcedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim oParametres As New Dictionary(Of String, Object)
            For Each oValeur As KeyValuePair(Of String, Object) In oValeurs.Skip(2)
                oParametres(oValeur.Key) = oValeur.Value
            Next
            bReussi = Executer(CStr(oValeurs(0).Value), oParametres, w, &HFF)
        Else
            Erreur(w, 2812, 16, String.Format("Could not find stored procedure '{0}'.", sProcedure))
        End If
        w.Write(CByte(&H79)) : w.Write(If(bReussi, 0, -6))
        w.Write(Fin(&HFE, If(bReussi, 0, &H2), 0))
        Return oReponse.ToArray()
    End Function

    ''' <summary>
    ''' Valeur d'un paramètre RPC selon son TYPE_INFO : entiers, chaînes (Char, NVarChar, Text).
    ''' </summary>
    Private Shared Function Valeur(ByVal r As BinaryReader) As Object
        Dim nType As Integer = r.ReadByte()
        Select Case nType
            Case &H26, &H68
                r.ReadByte()
                Dim n As Integer = r.ReadByte()
                Select Case n
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CInt(r.ReadByte())
                    Case 2 : Return CInt(r.ReadInt16())
                    Case 4 : Return r.ReadInt32()
                    Case Else : Return r.ReadInt64()
                End Select
            Case &H38 : Return r.ReadInt32()
            Case &HE7, &HEF, &HA7, &HAF
                Dim nMax As Integer = r.ReadUInt16()
                r.ReadBytes(5)
                Dim oOctets As Byte()
                If nMax = &HFFFF Then
                    Dim nTotal As Long = r.ReadInt64()
                    If nTotal = -1 Then Return DBNull.Value
                    Dim oTout As New MemoryStream
                    Do
                        Dim nMorceau As Integer = r.ReadInt32()
                        If nMorceau = 0 Then Exit Do
                        oTout.Write(r.ReadBytes(nMorceau), 0, nMorceau)
                    Loop
                    oOctets = oTout.ToArray()
                Else
                    Dim n As Integer = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    oOctets = r.ReadBytes(n)
                End If
                Return If(nType = &HE7 OrElse nType = &HEF, Encoding.Unicode.GetString(oOctets), oAnsi.GetString(oOctets))
            Case &H23, &H63
                r.ReadInt32()
                r.ReadBytes(5)
                Dim n As Integer = r.ReadInt32()
                If n = -1 Then Return DBNull.Value
                Dim oOctets As Byte() = r.ReadBytes(n)
                Return If(nType = &H63, Encoding.Unicode.GetString(oOctets), oAnsi.GetString(oOctets))
            Case Else
                ' Other parameter types, such as datetime, decimal, float or binary, throw here
                ' and end the whole session through Servir's handler. SQL Server accepts every TDS
                ' type.
                Throw New NotSupportedException("Type de paramètre TDS non pris en charge : " & nType)
        End Select
    End Function

    ''' <summary>
    ''' Exécute une instruction sur la base SQLite et écrit ses résultats : lignes d'un SELECT, ou
    ''' nombre de lignes touchées ; une erreur de la base devient une erreur du serveur.
    ''' </summary>
    Private Function Executer(ByVal sSql As String, ByVal oParametres As Dictionary(Of String, Object), ByVal w As BinaryWriter, ByVal nFin As Byte) As Boolean
        Journal("sql " & sSql)
        If oBase Is Nothing Then
            Erreur(w, 208, 16, "Invalid object name: no database is open on this connection.")
            Return False
        End If
        ' T-SQL : le schéma dbo n'existe pas dans SQLite, qui lit les [crochets] lui-même ;
        ' @@IDENTITY est la dernière clé donnée sur la connexion.
        Dim sTexte As String = Regex.Replace(sSql, "(\[dbo\]|\bdbo)\s*\.", "", RegexOptions.IgnoreCase)
        sTexte = Regex.Replace(sTexte, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
        Try
            Using oCommande As New SqliteCommand(sTexte, oBase)
                For Each oParametre As KeyValuePair(Of String, Object) In oParametres
                    oCommande.Parameters.Add(New SqliteParameter(oParametre.Key, oParametre.Value))
                Next
                ' A result set is read only when the text starts with SELECT. A statement that
                ' yields rows after a leading comment or a WITH clause is run as a non-query,
                ' while SQL Server returns rows for any statement that produces them.
                If sTexte.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
                    Dim nLignes As Long = 0
                    Using oLecteur As SqliteDataReader = oCommande.ExecuteReader()
                        Dim bEntiers As Boolean() = Colonnes(oLecteur, w)
                        While oLecteur.Read()
                            Ligne(oLecteur, bEntiers, w)
                            nLignes += 1
                        End While
                    End Using
                    w.Write(Fin(nFin, &H10, nLignes))
                Else
                    w.Write(Fin(nFin, &H10, oCommande.ExecuteNonQuery(), &HC5))
                End If
            End Using
            Return True
        Catch ex As SqliteException
            ' Every SQLite constraint failure becomes 2627 and anything else becomes 50000, with
            ' SQLite's own message. SQL Server gives distinct numbers, for example 547 for a
            ' foreign key or 515 for a NULL.
            Erreur(w, If(ex.ErrorCode = SQLiteErrorCode.Constraint, 2627, 50000), 16, ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' COLMETADATA : INTEGER en int (INTN 4), le reste en nvarchar(4000). Retourne, par colonne, si
    ''' elle est entière.
    ''' </summary>
    Private Shared Function Colonnes(ByVal oLecteur As SqliteDataReader, ByVal w As BinaryWriter) As Boolean()
        Dim bEntiers(oLecteur.FieldCount - 1) As Boolean
        w.Write(CByte(&H81)) : w.Write(CShort(oLecteur.FieldCount))
        For i As Integer = 0 To oLecteur.FieldCount - 1
            ' Column types come from SQLite's declared type name. A BIGINT, REAL or date column
            ' does not start with INT and goes out as nvarchar text, so the client never sees the
            ' column types SQL Server would report.
            bEntiers(i) = oLecteur.GetDataTypeName(i).StartsWith("INT", StringComparison.OrdinalIgnoreCase)
            w.Write(0) : w.Write(CShort(&H9))
            If bEntiers(i) Then
                w.Write(CByte(&H26)) : w.Write(CByte(4))
            Else
                w.Write(CByte(&HE7)) : w.Write(CShort(8000)) : w.Write(oCollation)
            End If
            Dim sNom As String = oLecteur.GetName(i)
            w.Write(CByte(sNom.Length)) : w.Write(Encoding.Unicode.GetBytes(sNom))
        Next
        Return bEntiers
    End Function

    Private Shared Sub Ligne(ByVal oLecteur As SqliteDataReader, ByVal bEntiers As Boolean(), ByVal w As BinaryWriter)
        w.Write(CByte(&HD1))
        For i As Integer = 0 To oLecteur.FieldCount - 1
            Dim bNul As Boolean = oLecteur.IsDBNull(i)
            If bEntiers(i) Then
                If bNul Then
                    w.Write(CByte(0))
                Else
                    w.Write(CByte(4)) : w.Write(Convert.ToInt32(oLecteur.GetValue(i)))
                End If
            ElseIf bNul Then
                w.Write(CUShort(&HFFFF))
            Else
                Dim oOctets As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(oLecteur.GetValue(i)))
                w.Write(CUShort(oOctets.Length)) : w.Write(oOctets)
            End If
        Next
    End Sub

    Private Shared Sub Erreur(ByVal w As BinaryWriter, ByVal nNumero As Integer, ByVal nClasse As Byte, ByVal sMessage As String)
        Journal("erreur " & nNumero & " " & sMessage)
        Dim oMessage As Byte() = Encoding.Unicode.GetBytes(sMessage)
        ' The server name is always SQLEXPRESS, even when -instance names another instance, and
        ' the line number written below is always 1. SQL Server reports its own name and the
        ' failing line.
        Dim oServeur As Byte() = Encoding.Unicode.GetBytes("SQLEXPRESS")
        w.Write(CByte(&HAA)) : w.Write(CShort(4 + 1 + 1 + 2 + oMessage.Length + 1 + oServeur.Length + 1 + 4))
        w.Write(nNumero) : w.Write(CByte(1)) : w.Write(nClasse)
        w.Write(CShort(sMessage.Length)) : w.Write(oMessage)
        w.Write(CByte(oServeur.Length \ 2)) : w.Write(oServeur)
        w.Write(CByte(0)) : w.Write(1)
    End Sub

    ''' <summary>
    ''' Jeton DONE, DONEPROC ou DONEINPROC avec son état, sa commande et son nombre de lignes. Le
    ''' client ne compte dans RecordsAffected que les lignes d'une commande autre que SELECT
    ''' (0xC1) : une instruction qui modifie la base est envoyée comme UPDATE (0xC5).
    ''' </summary>
    Private Shared Function Fin(ByVal nJeton As Byte, ByVal nEtat As Integer, ByVal nLignes As Long, Optional ByVal nCommande As Short = &HC1) As Byte()
        Dim o As New MemoryStream
        Dim w As New BinaryWriter(o)
        w.Write(nJeton) : w.Write(CShort(nEtat)) : w.Write(nCommande) : w.Write(nLignes)
        Return o.ToArray()
    End Function

#End Region

End Class
