Imports System.Configuration
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helper: starts the SQL Server stand-in once per run, on a free port with fresh sample data,
' and points the program's connection strings (this test assembly's config) at it before Module1
' first reads them. Also closes the program's message boxes and keeps their texts.
Public Class StandIn
    Public Shared ReadOnly Root As String = FindRoot()
    Private Shared proc As Process

    Private Shared Function FindRoot() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(d, "start.sh"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return d
    End Function

    Public Shared Sub Start()
        If proc IsNot Nothing Then Return
        Dim data = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo("dotnet", "stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 0 --data " & data) With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True}
        proc = Process.Start(psi)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() proc.Kill()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() proc.Kill()
        Dim line = proc.StandardOutput.ReadLine()
        While Not line.StartsWith("listening")
            line = proc.StandardOutput.ReadLine()
        End While
        Dim port = line.Substring(line.LastIndexOf(":"c) + 1)
        Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim cfg = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None)
        For Each cat In {"gestcomar", "gestcomimag", "gestcomtrvar"}
            cfg.ConnectionStrings.ConnectionStrings(cat).ConnectionString = "Data Source=tcp:127.0.0.1," & port & ";Initial Catalog=" & cat & ";User ID=sa;Password=sa"
        Next
        cfg.Save()
        ConfigurationManager.RefreshSection("connectionStrings")
    End Sub

    ' Runs action; each message box it shows is read and closed. Returns their texts.
    Public Shared Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                   seen.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function
End Class
