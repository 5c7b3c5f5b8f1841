' Stand-in for the maker's licence component (Framework.License), which can't be had. It knows no
' key and accepts none: init refuses every key, the mode after a refusal is the free edition, and the
' order and registration dialogs (purchase and sign-in stand-ins) answer unpaid and unregistered.
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

Namespace License

    ''' <summary>
    ''' What init and the time setters report.
    ''' </summary>
    Public Enum LicenseError As Integer
        NoError = 0
        TimeChanged = 1
        InvalidLicenseKey = 2
        InvalidTime = 3
    End Enum

    ''' <summary>
    ''' The callers use the names of several versions for the same modes; each name keeps its value.
    ''' </summary>
    Public Enum LicenseMode As Integer
        full = 0
        LicensedProduct = 0
        demo = 1
        UnlicensedProduct_Trial = 1
        freeware = 2
        FreeMode = 2
        UnlicensedProduct_Free = 2
        MODUL_ACTIVATED_LICENSE = 3
    End Enum

    Public Class License

        Public Structure structCustomerData
            Public strCustomerID As String
            Public strLicenseeName As String
            Public strLicenseKey As String
        End Structure

        Public Structure structAddressData
            Public strAddressLine1 As String
            Public strAddressLine2 As String
            Public strAddressLine3 As String
            Public strAddressLine4 As String
            Public strFaxNumber As String
        End Structure

        Private enmMode As LicenseMode = LicenseMode.freeware
        Private datInstallationszeit As Date = Date.MinValue

        ''' <summary>
        ''' Checks the key of this installation. No key is valid here, so the answer is always a
        ''' refusal and the program goes on as the free edition.
        ''' </summary>
        Public Function init(ByVal strProductKey As String, ByVal strLicenseKey As String, ByVal blnAcceptTimeChange As Boolean, ByVal strLanguage As String) As LicenseError
            If datInstallationszeit = Date.MinValue Then datInstallationszeit = Date.Now
            enmMode = LicenseMode.freeware
            Return LicenseError.InvalidLicenseKey
        End Function

        Public Function getLicenseMode() As LicenseMode
            Return enmMode
        End Function

        Public Function checkCustomerData(ByVal objCustomerData As structCustomerData) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' The order dialog: no purchase can be made here, so the answer is always unpaid.
        ''' </summary>
        Public Function showFullVersionDialog(ByVal strText1 As String, ByVal strText2 As String, ByVal objAddress As structAddressData, ByVal strOrderUrl As String, ByVal strMutex As String) As structCustomerData
            Console.WriteLine(strText1 & " " & strText2)
            Return New structCustomerData
        End Function

        ''' <summary>
        ''' The registration dialog: nobody can register here, so the answer is always unregistered.
        ''' </summary>
        Public Function showRegistrationDialog() As structCustomerData
            Return New structCustomerData
        End Function

        Public Function showRegistrationDialog(ByVal objCustomerData As structCustomerData) As structCustomerData
            Return New structCustomerData
        End Function

        Public Function getNumberOfDaysToExpiration() As Integer
            Return 0
        End Function

        ''' <summary>
        ''' Value 1 is the licence type; a refused licence has none.
        ''' </summary>
        Public Function getValue(ByVal intIndex As Integer) As Integer
            Return 0
        End Function

        ''' <summary>
        ''' An id of this machine: the hex MD5 of its name and its user.
        ''' </summary>
        Public Function getHostID() As String
            Using objMD5 As MD5 = MD5.Create()
                Return BitConverter.ToString(objMD5.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.UserName))).Replace("-", String.Empty)
            End Using
        End Function

        Public Function getSystemTime() As String
            Return Date.Now.ToString("o", CultureInfo.InvariantCulture)
        End Function

        Public Function getInstallationTime() As String
            Return datInstallationszeit.ToString("o", CultureInfo.InvariantCulture)
        End Function

        Public Function setSystemTime(ByVal strTime As String) As LicenseError
            Dim datZeit As Date
            If Not Date.TryParse(strTime, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, datZeit) Then Return LicenseError.InvalidTime
            ' A stored time later than the clock means the clock was put back.
            If datZeit > Date.Now Then Return LicenseError.TimeChanged
            Return LicenseError.NoError
        End Function

        Public Function setInstallationTime(ByVal strTime As String) As LicenseError
            If Not Date.TryParse(strTime, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, datInstallationszeit) Then Return LicenseError.InvalidTime
            Return LicenseError.NoError
        End Function

        Public Sub changeData(ByVal strLanguage As String, ByVal strLicenseKey As String)
        End Sub

        Public Sub release()
        End Sub

    End Class

End Namespace
