Imports System.Runtime.InteropServices

Public Class quabeTixDllReader

    Public Enum quabeTixResults As Integer
        ''' <summary>
        ''' Kept at -10, outside the -1 to 9 range of connResults, so both enums can share one
        ''' Select Case.
        ''' </summary>
        BKNO_ID_FAILURE = -10
    End Enum

    ''' <summary>
    ''' Members after BKNO_FAILURE take implicit values 0 to 9 in order, e.g. BKNO_TIME_OUT is 9,
    ''' so inserting or reordering members changes the codes compared with the DLL's results.
    ''' </summary>
    Public Enum connResults As Integer
        BKNO_FAILURE = -1       'Failure
        BKNO_SUCCESS            'Success
        BKNO_NOT_INITIALIZED    'Could not Innitialize the Application
        BKNO_NOT_AVAILABLE      'No Client Available
        BKNO_INCOMPATIBLE_VERSION 'The Client Agent version is incompatible
        BKNO_ERR_DATA_TOO_BIG   'The data buffer of the message is too big (2k max)
        BKNO_AUTHORIZED         'The Application is Authenticated in the AppStore
        BKNO_NOT_AUTHORIZED     'The Application is not Authorized in the AppStore
        BKNO_AUTHORIZATION_EXPIRED 'The Application is no longer Authorized in the AppStore
        BKNO_NO_APP_BEGIN_EVENT 'No Begin Event has been called
        BKNO_TIME_OUT           'Connection with the Client Agent has timed out
    End Enum

    Public Shared Function GetErrorMessage(ByVal result As Integer) As String
        Select Case result
            Case connResults.BKNO_NOT_INITIALIZED
                Return "Could not Innitialize the Application"
            Case connResults.BKNO_NOT_AVAILABLE
                Return "No Client Available"
            Case connResults.BKNO_NOT_AUTHORIZED
                Return "The Application is not Authorized in the AppStore"
            Case connResults.BKNO_AUTHORIZATION_EXPIRED
                Return "The Application is no longer Authorized in the AppStore"
            Case connResults.BKNO_INCOMPATIBLE_VERSION
                Return "The Client Agent version is incompatible"
            Case connResults.BKNO_NO_APP_BEGIN_EVENT
                Return "No Begin Event has been called"
            Case connResults.BKNO_TIME_OUT
                Return "Connection with the Client Agent has timed out"
            Case quabeTixResults.BKNO_ID_FAILURE
                Return "The quabeTix ID is invalid"
            ' BKNO_FAILURE, BKNO_SUCCESS, BKNO_ERR_DATA_TOO_BIG, BKNO_AUTHORIZED and any unlisted
            ' code end up here.
            Case Else
                Return "Unknown Error."
        End Select
    End Function

    ''' <summary>
    ''' With default DllImport settings the String is passed as an ANSI pointer.
    ''' </summary>
    <DllImport("quabeTix.dll", EntryPoint:="ConnectToIntelADP")>
    Public Shared Function ConnectToIntelADP(ByVal l1 As UInt32, ByVal l2 As UInt32, ByVal l3 As UInt32, ByVal l4 As UInt32, ByVal quabeTixID As String) As Integer
    End Function

    <DllImport("quabeTix.dll", EntryPoint:="GetIntelADPStatus")>
    Public Shared Function GetIntelADPStatus() As Integer
    End Function

    <DllImport("quabeTix.dll", EntryPoint:="DisconnectFromIntel")>
    Public Shared Sub DisconnectFromIntel()
    End Sub

    <DllImport("quabeTix.dll", EntryPoint:="BeginIntelEvent")>
    Public Shared Function BeginIntelEvent() As Integer
    End Function

    <DllImport("quabeTix.dll", EntryPoint:="EndIntelEvent")>
    Public Shared Function EndIntelEvent() As Integer
    End Function

End Class
