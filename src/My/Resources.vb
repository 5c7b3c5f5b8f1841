Namespace My.Resources

    ''' <summary>
    ''' The program's resources: its icon, SB.ico, embedded in the program.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property SB() As Global.System.Drawing.Icon
            Get
                Return New Global.System.Drawing.Icon(GetType(Resources).Assembly.GetManifestResourceStream("SearchBackups.SB.ico"))
            End Get
        End Property

    End Module

End Namespace
