' Stand-in for SQL Server, which cannot be had here: a small TDS server for Mono's SqlClient on
' 127.0.0.1 (port 1433 unless -port says otherwise), the SQL Browser on UDP 127.0.0.1:1434 for
' named instances, and user instances on a Unix socket named after the data folder. Databases
' are SQLite files made from src/GESTION_COMMERCIALE.sql: Initial Catalog=<base> opens
' <dossier>/<base>.mdf, AttachDbFilename=<fichier> opens that file.
'
' Usage: mono SqlServer.exe -dossier <dossier> [-port 1433] [-instance SQLEXPRESS]
'        [-compte utilisateur:motdepasse]... [-journal]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Serveur

    Friend sDossier As String = "."
    Friend nPort As Integer = 1433
    Friend sInstance As String = "SQLEXPRESS"
    Friend bJournal As Boolean
    Friend ReadOnly oComptes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Chemin du socket Unix des instances utilisateur. Le SqlClient de Mono met en minuscules le
    ''' nom de tube reçu avant d'en faire un chemin : le socket est dans /tmp, nommé d'après le MD5
    ''' du chemin du dossier de données (stubs/kerberos/royaume.sh en tire le même nom).
    ''' </summary>
    Friend ReadOnly Property CheminInstance As String
        Get
            Using oMd5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim oEmpreinte As Byte() = oMd5.ComputeHash(Encoding.UTF8.GetBytes(sDossier.TrimEnd("/"c)))
                Return "/tmp/sqlserveur-" & BitConverter.ToString(oEmpreinte).Replace("-", "").ToLowerInvariant() & ".sock"
            End Using
        End Get
    End Property

    Public Sub Main(ByVal args As String())
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "-dossier" : i += 1 : sDossier = Path.GetFullPath(args(i))
                Case "-port" : i += 1 : nPort = CInt(args(i))
                Case "-instance" : i += 1 : sInstance = args(i)
                Case "-compte"
                    i += 1
                    Dim nSep As Integer = args(i).IndexOf(":"c)
                    oComptes(args(i).Substring(0, nSep)) = args(i).Substring(nSep + 1)
                Case "-journal" : bJournal = True
            End Select
        Next
        Directory.CreateDirectory(sDossier)

        Dim oTcp As New TcpListener(IPAddress.Loopback, nPort)
        oTcp.Start()
        If File.Exists(CheminInstance) Then File.Delete(CheminInstance)
        Dim oUnix As New Socket(AddressFamily.Unix, SocketType.Stream, ProtocolType.IP)
        oUnix.Bind(New Mono.Unix.UnixEndPoint(CheminInstance))
        oUnix.Listen(16)

        Lancer(Sub() Navigateur())
        Lancer(Sub()
                   Do
                       Dim oClient As Socket = oUnix.Accept()
                       Lancer(Sub() Call New Session(New NetworkStream(oClient, True), True).Servir())
                   Loop
               End Sub)
        Console.WriteLine("SQL Server (remplaçant) : 127.0.0.1:{0}, instance {1}, dossier {2}", nPort, sInstance, sDossier)
        Do
            Dim oClient As TcpClient = oTcp.AcceptTcpClient()
            Lancer(Sub() Call New Session(oClient.GetStream(), False).Servir())
        Loop
    End Sub

    Private Sub Lancer(ByVal oTravail As ThreadStart)
        Dim oFil As New Thread(oTravail)
        oFil.IsBackground = True
        oFil.Start()
    End Sub

    ''' <summary>
    ''' SQL Browser : à une demande d'instance (0x03 ou 0x04), répond le port TCP de l'instance.
    ''' </summary>
    Private Sub Navigateur()
        Dim oUdp As UdpClient
        Try
            oUdp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Console.Error.WriteLine("SQL Browser indisponible (UDP 1434) : " & ex.Message)
            Exit Sub
        End Try
        Do
            Dim oDistant As New IPEndPoint(IPAddress.Any, 0)
            Dim oDemande As Byte() = oUdp.Receive(oDistant)
            If oDemande.Length = 0 OrElse (oDemande(0) < 2 OrElse oDemande(0) > 4) Then Continue Do
            Dim sReponse As String = String.Format("ServerName;{0};InstanceName;{1};IsClustered;No;Version;15.0.2000.5;tcp;{2};;", Dns.GetHostName(), sInstance, nPort)
            Dim oTexte As Byte() = Encoding.ASCII.GetBytes(sReponse)
            Dim oReponse As New List(Of Byte) From {&H5, CByte(oTexte.Length And &HFF), CByte(oTexte.Length >> 8)}
            oReponse.AddRange(oTexte)
            oUdp.Send(oReponse.ToArray(), oReponse.Count, oDistant)
        Loop
    End Sub

    Friend Sub Journal(ByVal sTexte As String)
        If bJournal Then Console.Error.WriteLine(sTexte)
    End Sub

End Module
