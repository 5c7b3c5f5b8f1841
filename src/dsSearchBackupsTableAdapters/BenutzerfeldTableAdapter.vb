Option Strict Off
Option Explicit On

Namespace dsSearchBackupsTableAdapters

    '''<summary>
    '''The connection and commands of the tables Benutzerfeld1 to Benutzerfeld3, which hold the
    '''entries (ID, Auswahl) of the user fields 1 to 3.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public MustInherit Class BenutzerfeldTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Joined into every SQL text this class builds. Each subclass passes its own fixed table
        ''' name.
        ''' </summary>
        Private ReadOnly _table As String

        ''' <summary>
        ''' Built on first use by Adapter. The Connection setter sets it back to Nothing, so the
        ''' commands are rebuilt on the new connection.
        ''' </summary>
        Private _adapter As Global.System.Data.SQLite.SQLiteDataAdapter

        Private _connection As Global.System.Data.SQLite.SQLiteConnection

        Protected Sub New(ByVal table As String)
            MyBase.New()
            Me._table = table
        End Sub

        ''' <summary>
        ''' On first read it creates a connection from the settings' connection string and keeps it.
        ''' Setting Nothing makes the next read create a new one.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.SQLite.SQLiteConnection(My.MySettings.Default.SearchBackupsConnectionString1)
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.System.Data.SQLite.SQLiteConnection)
                Me._connection = value
                Me._adapter = Nothing
            End Set
        End Property

        Private ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    ' ORDER BY Auswahl COLLATE NOCASE makes Fill return the entries sorted without
                    ' regard to case. Only a DeleteCommand is added, so Update writes back
                    ' deletions, while new or changed entries go through Insert and UpdateByID.
                    Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter("SELECT ID, Auswahl FROM " & Me._table & " ORDER BY Auswahl COLLATE NOCASE", Me.Connection)
                    Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand("DELETE FROM " & Me._table & " WHERE ID = @Original_ID", Me.Connection)
                    Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter
                    param.ParameterName = "@Original_ID"
                    param.DbType = Global.System.Data.DbType.Int64
                    param.SourceColumn = "ID"
                    ' A deleted row no longer has a Current version, so the ID must be taken from
                    ' the Original version.
                    param.SourceVersion = Global.System.Data.DataRowVersion.Original
                    Me._adapter.DeleteCommand.Parameters.Add(param)
                End If
                Return Me._adapter
            End Get
        End Property

        Public Overridable Function Fill(ByVal dataTable As Global.System.Data.DataTable) As Integer
            ' Clears the table first because these tables have no primary key to merge on, so
            ' filling twice would otherwise double every entry. Returns the number of rows loaded.
            dataTable.Clear()
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Overridable Function Update(ByVal dataSet As dsSearchBackups) As Integer
            ' Writes the table of the DataSet whose name equals _table, so the DataSet must
            ' contain a table of that name.
            Return Me.Adapter.Update(dataSet, Me._table)
        End Function

        Public Overridable Function Insert(ByVal Auswahl As String) As Integer
            ' No ID is given, so the database assigns it. Passing Nothing for the ID adds no @ID
            ' parameter.
            Return Me.ExecuteNonQuery("INSERT INTO " & Me._table & " (Auswahl) VALUES (@Auswahl)", Auswahl, Nothing)
        End Function

        Public Overridable Function UpdateByID(ByVal Auswahl As String, ByVal ID As Long) As Integer
            Return Me.ExecuteNonQuery("UPDATE " & Me._table & " SET Auswahl = @Auswahl WHERE ID = @ID", Auswahl, ID)
        End Function

        ''' <summary>
        ''' Opens the connection only if it is not open and closes it in Finally only if it was
        ''' Closed before. A caller that opened the connection finds it still open afterwards, even
        ''' when the command throws. Returns the number of affected rows.
        ''' </summary>
        Private Function ExecuteNonQuery(ByVal sql As String, ByVal Auswahl As String, ByVal ID As Object) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = New Global.System.Data.SQLite.SQLiteCommand(sql, Me.Connection)
            command.Parameters.AddWithValue("@Auswahl", Auswahl)
            ' The ID arrives boxed as Object, so only Nothing skips the parameter. An ID of 0 is
            ' still added.
            If (Not (ID) Is Nothing) Then
                command.Parameters.AddWithValue("@ID", ID)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Try
                Return command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Each subclass only fixes the table name for the shared base class.
    ''' </summary>
    Public Class Benutzerfeld1TableAdapter
        Inherits BenutzerfeldTableAdapter

        Public Sub New()
            MyBase.New("Benutzerfeld1")
        End Sub
    End Class

    Public Class Benutzerfeld2TableAdapter
        Inherits BenutzerfeldTableAdapter

        Public Sub New()
            MyBase.New("Benutzerfeld2")
        End Sub
    End Class

    Public Class Benutzerfeld3TableAdapter
        Inherits BenutzerfeldTableAdapter

        Public Sub New()
            MyBase.New("Benutzerfeld3")
        End Sub
    End Class

End Namespace
