' Stand-in for System.Data.OleDb.OleDbConnection with SQL Server's SQLOLEDB provider, which can't
' be had here (Mono's OleDbConnection throws in its constructor). 005_FX2SQLServerSetup references
' this library in place of System.Data's class. Open succeeds only when the connection string names
' an instance of this machine (Data Source=<host>\<instance>) that the SETUP.EXE stand-in beside
' this folder set up with SQL authentication, and User ID sa with the SAPWD it was given;
' otherwise it throws as a failed connection does. Setups are read from
' $SQLSERVER_STANDIN_DIR/instances (default <temp>/sqlserver-standin/instances): one line
' INSTANCENAME<TAB>SECURITYMODE<TAB>SAPWD per instance. No server or query is served.
Imports System.IO

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbConnection

        Public Property ConnectionString As String = ""

        Public Sub Open()
            Dim keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In ConnectionString.Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i > 0 Then keys(part.Substring(0, i).Trim()) = part.Substring(i + 1).Trim()
            Next
            Dim value = Function(k As String) If(keys.ContainsKey(k), keys(k), "")

            If Not value("Provider").Equals("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Throw New InvalidOperationException("The '" & value("Provider") & "' provider is not registered on the local machine.")
            End If
            Dim source As String() = value("Data Source").Split("\"c)
            Dim host As String = source(0)
            Dim instance As String = If(source.Length > 1, source(1), "MSSQLSERVER")
            Dim local As Boolean = host.Equals(Net.Dns.GetHostName(), StringComparison.OrdinalIgnoreCase) OrElse
                Array.IndexOf(New String() {".", "localhost", "(local)", "127.0.0.1"}, host.ToLowerInvariant()) >= 0

            Dim setup As String() = Nothing
            Dim dir As String = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_DIR")
            If String.IsNullOrEmpty(dir) Then dir = Path.Combine(Path.GetTempPath(), "sqlserver-standin")
            If local AndAlso File.Exists(Path.Combine(dir, "instances")) Then
                For Each line As String In File.ReadAllLines(Path.Combine(dir, "instances"))
                    Dim f As String() = line.Split(ControlChars.Tab)
                    If f.Length = 3 AndAlso f(0).Equals(instance, StringComparison.OrdinalIgnoreCase) Then setup = f
                Next
            End If
            If setup Is Nothing Then
                Throw New OleDbException("[DBNETLIB][ConnectionOpen (Connect()).]SQL Server does not exist or access denied.")
            End If
            If Not (setup(1) = "SQL" AndAlso value("User ID").Equals("sa", StringComparison.OrdinalIgnoreCase) AndAlso
                    value("Password") = setup(2)) Then
                Throw New OleDbException("Login failed for user '" & value("User ID") & "'.")
            End If
        End Sub

        Public Sub Close()
        End Sub

    End Class

    ''' <summary>What a failed Open throws.</summary>
    Public NotInheritable Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Friend Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
