Imports System.Configuration
Imports System.Diagnostics
Imports System.IO

' Test helper: starts the SQL Server stand-in on a free port with fresh sample data and points the
' program's connection strings (this test assembly's config) at it, before Module1 first opens them.
Public Class StandIn
    Implements IDisposable
    Private ReadOnly proc As Process
    Public ReadOnly Port As Integer
    Public Shared ReadOnly Root As String = FindRoot()

    Private Shared Function FindRoot() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(d, "start.sh"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return d
    End Function

    Public Sub New()
        Dim data = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo("dotnet", String.Format("stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 0 --data {0}", data)) With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True}
        proc = Process.Start(psi)
        Dim line = proc.StandardOutput.ReadLine()
        While line IsNot Nothing AndAlso Not line.StartsWith("listening")
            line = proc.StandardOutput.ReadLine()
        End While
        Port = CInt(line.Substring(line.LastIndexOf(":"c) + 1))
        Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim cfg = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None)
        For Each cat In {"gestcomar", "gestcomimag", "gestcomtrvar"}
            cfg.ConnectionStrings.ConnectionStrings(cat).ConnectionString = String.Format("Data Source=tcp:127.0.0.1,{0};Initial Catalog={1};User ID=sa;Password=sa", Port, cat)
        Next
        cfg.Save()
        ConfigurationManager.RefreshSection("connectionStrings")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proc.HasExited Then proc.Kill()
    End Sub
End Class
