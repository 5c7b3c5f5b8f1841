Imports System.IO

''' <summary>
''' What ends the program, run as its user runs it: the program started as a process of its
''' own, its keys typed into its main window with xdotool.
''' </summary>
Public Class ProzessTests

    Private Const FENSTER As String = "xdotool search --name '^SearchBackups$'"

    ''' <summary>
    ''' A fresh application-data folder; for a later start it holds the empty database already.
    ''' </summary>
    Private Shared Function Datenordner(ByVal blnErsterStart As Boolean) As String
        Dim strOrdner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(strOrdner, "SearchBackups"))
        If Not blnErsterStart Then File.Copy(Path.Combine(Programmordner, "SearchBackups.sqlite"), Path.Combine(strOrdner, "SearchBackups", "SearchBackups.sqlite"))
        Return strOrdner
    End Function

    Private Shared Function Befehl(ByVal strProgramm As String, ByVal strArgumente As String, Optional ByVal strDaten As String = Nothing) As Process
        Dim objInfo As New ProcessStartInfo(strProgramm, strArgumente) With {.WorkingDirectory = Programmordner, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        If strDaten IsNot Nothing Then objInfo.EnvironmentVariables("XDG_CONFIG_HOME") = strDaten
        Return Process.Start(objInfo)
    End Function

    ''' <summary>
    ''' Starts the program and types the keys into its main window, once that window is there.
    ''' </summary>
    Private Shared Function StarteUndTippe(ByVal strDaten As String, ByVal strTasten As String) As Process
        Dim objZählen As Process = Befehl("bash", "-c """ & FENSTER & " | wc -l""")
        Dim intVorher As Integer = CInt(objZählen.StandardOutput.ReadToEnd().Trim())
        Dim objProgramm As Process = Befehl("mono", "SearchBackups.exe", strDaten)
        Dim objTippen As Process = Befehl("bash", "-c ""for i in $(seq 120); do [ $(" & FENSTER & " | wc -l) -gt " & intVorher & " ] && break; sleep 0.5; done; sleep 2; xdotool windowfocus --sync $(" & FENSTER & " | tail -1) key " & strTasten & """")
        objTippen.WaitForExit(90000)
        Return objProgramm
    End Function

    <Fact>
    Public Sub EndeBeendetDasProgramm()
        Dim objProgramm As Process = StarteUndTippe(Datenordner(False), "ctrl+q")
        Try
            Assert.True(objProgramm.WaitForExit(30000))
            Assert.Equal(0, objProgramm.ExitCode)
        Finally
            If Not objProgramm.HasExited Then objProgramm.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub UnbehandelterFehlerZeigtDenFehlerberichtUndEndet()
        ' The first start cannot copy the database where a file stands in the way of its folder.
        Dim strDaten As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strDaten)
        File.WriteAllText(Path.Combine(strDaten, "SearchBackups"), "im Weg")
        Dim objProgramm As Process = Befehl("mono", "SearchBackups.exe", strDaten)
        Dim objFehler = objProgramm.StandardError.ReadToEndAsync()
        Dim objAusgabe = objProgramm.StandardOutput.ReadToEndAsync()
        Assert.True(objProgramm.WaitForExit(60000))
        Dim objVersion As Version = GetType(frmHaupt).Assembly.GetName().Version
        ' Mono's X11 layer may write a warning of its own before the report.
        Assert.Matches("(?m)^Version " & objVersion.Major & "\." & objVersion.Minor & "\." & objVersion.Build & "\b", objFehler.Result)
        Assert.Contains("IOException", objFehler.Result)
    End Sub

End Class
