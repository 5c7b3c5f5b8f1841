' Stand-in for the maker's error report (Framework.ErrorReport). The report server can't be had: the
' report, the version and the exception, goes to standard error.
Namespace ErrorReport

    Public Class ErrorReport

        Public Sub init(ByVal strLanguage As String, ByVal strUrl As String, ByVal strMutex As String, ByVal strLicenseKey As String, ByVal strHostID As String)
        End Sub

        Public Sub changeData(ByVal strLanguage As String, ByVal strLicenseKey As String)
        End Sub

        Public Sub showReport(ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs, ByVal strVersion As String, ByVal objType As Type)
            Console.Error.WriteLine(strVersion & Environment.NewLine & e.Exception.ToString())
        End Sub

        Public Sub release()
        End Sub

    End Class

End Namespace
