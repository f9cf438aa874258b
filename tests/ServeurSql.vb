Imports System.Net.Sockets

''' <summary>
''' Le remplaçant de SQL Server (stubs/SqlServer), démarré une fois pour les tests sur un dossier
''' de données neuf (avec des majuscules dans son chemin), avec le compte sa / secret.
''' </summary>
Public Class ServeurSql
    Implements IDisposable

    Public ReadOnly Property Dossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "SqlServeur_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly oProcessus As Process

    Public Sub New()
        IO.Directory.CreateDirectory(Dossier)
        Dim oDemarrage As New ProcessStartInfo("mono", String.Format("""{0}"" -dossier ""{1}"" -compte sa:secret", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlServer.exe"), Dossier))
        oDemarrage.UseShellExecute = False
        oProcessus = Process.Start(oDemarrage)
        For i As Integer = 1 To 100
            Try
                Using oClient As New TcpClient("127.0.0.1", 1433)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Crée la base &lt;nom&gt;.mdf du dossier à partir du schéma et retourne son chemin.
    ''' </summary>
    Public Function NouvelleBase(ByVal sNom As String) As String
        Dim sChemin As String = IO.Path.Combine(Dossier, sNom & ".mdf")
        IO.File.Move(Outils.NouvelleBase(".mdf"), sChemin)
        Return sChemin
    End Function

    ''' <summary>
    ''' Démarre le royaume Kerberos de stubs/kerberos pour ce serveur et prend son environnement.
    ''' </summary>
    Public Sub DemarrerRoyaume()
        Dim oDemarrage As New ProcessStartInfo("bash", String.Format("""{0}"" ""{1}"" ""{2}""", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "royaume.sh"), IO.Path.Combine(Dossier, "royaume"), Dossier))
        oDemarrage.UseShellExecute = False
        oDemarrage.RedirectStandardOutput = True
        Using oScript As Process = Process.Start(oDemarrage)
            For Each sLigne As String In oScript.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim sAffectation As String = sLigne.Substring("export ".Length)
                Environment.SetEnvironmentVariable(sAffectation.Split("="c)(0), sAffectation.Split("="c)(1).Trim("'"c))
            Next
            oScript.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim sKdc As String = IO.Path.Combine(Dossier, "royaume", "kdc.pid")
        If IO.File.Exists(sKdc) Then Process.GetProcessById(CInt(IO.File.ReadAllText(sKdc).Trim())).Kill()
        oProcessus.Kill()
        oProcessus.WaitForExit()
    End Sub

End Class
