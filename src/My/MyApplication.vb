' Reports any unhandled exception through the shared error report object, passing a version text
' built from the application's Major, Minor and Build numbers, and then ends the process.
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Instance always returns the same shared object, so this is the Fehlerbericht set up
        ''' elsewhere.
        ''' </summary>
        Private objCacheBDO As CacheBDO = CacheBDO.Instance

        ''' <summary>
        ''' Version 2.1.5 gives "Version 2.1.5"; End then stops the application once showReport
        ''' returns.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Fehlerbericht mit Versionsangabe anzeigen
            objCacheBDO.Fehlerbericht.showReport(e, "Version" & objCacheBDO.LEERZEICHEN & My.Application.Info.Version.Major & objCacheBDO.PUNKT & My.Application.Info.Version.Minor & objCacheBDO.PUNKT & My.Application.Info.Version.Build, Type.GetType("System.String"))

            ' Anwendung beenden
            End
        End Sub

    End Class

End Namespace
