Namespace My

    ''' <summary>
    ''' The program's settings: the connection string of the catalogue database, the one that
    ''' Common.holeSQLiteConnection builds.
    ''' </summary>
    Friend NotInheritable Class MySettings

        Private Shared objDefault As New MySettings

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return objDefault
            End Get
        End Property

        Public ReadOnly Property SearchBackupsConnectionString1() As String
            Get
                Return Common.Instance.holeSQLiteConnection().ConnectionString
            End Get
        End Property

    End Class

End Namespace
