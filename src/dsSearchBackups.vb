Option Strict Off
Option Explicit On

'''<summary>
'''The typed DataSet of the catalogue: the tables Medien, Inhalt, Einstellungen and Benutzerfeld1 to 3
'''with the columns that the table adapters read and write.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class dsSearchBackups
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Only four of the six tables get a field and a typed property. Inhalt and Einstellungen are
    ''' added to Tables without a field, so code reaches them by name through Tables.
    ''' </summary>
    Private tableMedien As MedienDataTable
    Private tableBenutzerfeld1 As Benutzerfeld1DataTable
    Private tableBenutzerfeld2 As Benutzerfeld2DataTable
    Private tableBenutzerfeld3 As Benutzerfeld3DataTable

    ''' <summary>
    ''' Creates one instance of each of the six tables and adds it to Tables. The order fixes the
    ''' index in Tables: Medien 0, Benutzerfeld1 to 3 at 1 to 3, Inhalt 4, Einstellungen 5. Adding a
    ''' second table with an existing name throws, so each table name must stay unique.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsSearchBackups"
        Me.tableMedien = New MedienDataTable
        Me.tableBenutzerfeld1 = New Benutzerfeld1DataTable
        Me.tableBenutzerfeld2 = New Benutzerfeld2DataTable
        Me.tableBenutzerfeld3 = New Benutzerfeld3DataTable
        Me.Tables.Add(Me.tableMedien)
        Me.Tables.Add(Me.tableBenutzerfeld1)
        Me.Tables.Add(Me.tableBenutzerfeld2)
        Me.Tables.Add(Me.tableBenutzerfeld3)
        Me.Tables.Add(New InhaltDataTable)
        Me.Tables.Add(New EinstellungenDataTable)
    End Sub

    ''' <summary>
    ''' Returns the same instance that the constructor put into Tables. Rows added through this
    ''' property are therefore part of the DataSet, and an adapter's Update(dataSet, "Medien") sees
    ''' them.
    ''' </summary>
    Public ReadOnly Property Medien() As MedienDataTable
        Get
            Return Me.tableMedien
        End Get
    End Property

    Public ReadOnly Property Benutzerfeld1() As Benutzerfeld1DataTable
        Get
            Return Me.tableBenutzerfeld1
        End Get
    End Property

    Public ReadOnly Property Benutzerfeld2() As Benutzerfeld2DataTable
        Get
            Return Me.tableBenutzerfeld2
        End Get
    End Property

    Public ReadOnly Property Benutzerfeld3() As Benutzerfeld3DataTable
        Get
            Return Me.tableBenutzerfeld3
        End Get
    End Property

    '''<summary>
    '''Each table of this DataSet makes rows of its own typed row class.
    '''</summary>
    Public MustInherit Class TypedDataTable(Of TRow As Global.System.Data.DataRow)
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' Takes the columns as name/type pairs and steps through them two at a time. For example,
        ''' ("Benutzerfeld1", "ID", GetType(Long), "Auswahl", GetType(String)) adds ID as Long when
        ''' i = 0 and Auswahl as String when i = 2. An odd count leaves the last name without a
        ''' type, and objSpalten(i + 1) then throws. No pairs gives a table without columns.
        ''' </summary>
        Protected Sub New(ByVal strName As String, ByVal ParamArray objSpalten() As Object)
            MyBase.New(strName)
            For i As Integer = 0 To objSpalten.Length - 1 Step 2
                Me.Columns.Add(CStr(objSpalten(i)), CType(objSpalten(i + 1), Global.System.Type))
            Next
        End Sub

        ''' <summary>
        ''' Casts the row at the index to TRow. This works only because NewRowFromBuilder creates
        ''' TRow instances. An index outside Rows throws from the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
            Get
                Return CType(Me.Rows(index), TRow)
            End Get
        End Property

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TRow)
        End Function

        ''' <summary>
        ''' For tables typed with plain DataRow, such as Einstellungen, the base class creates the
        ''' row. Otherwise Activator calls the TRow constructor that takes one DataRowBuilder, so
        ''' every row class needs such a public constructor or creation throws.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            If GetType(TRow) Is GetType(Global.System.Data.DataRow) Then Return MyBase.NewRowFromBuilder(builder)
            Return CType(Global.System.Activator.CreateInstance(GetType(TRow), builder), Global.System.Data.DataRow)
        End Function
    End Class

    ''' <summary>
    ''' Medien has fourteen columns but only some of them get typed properties on MedienRow.
    ''' Gesamtgroesse, Dateianzahl, Ordneranzahl, Label and Dateisystem are read by name.
    ''' </summary>
    Public Class MedienDataTable
        Inherits TypedDataTable(Of MedienRow)

        Public Sub New()
            MyBase.New("Medien", "ID", GetType(Long), "Bezeichnung", GetType(String), "Benutzerfeld1ID", GetType(Long), _
                "Benutzerfeld2ID", GetType(Long), "Benutzerfeld3ID", GetType(Long), "Benutzerfeld4", GetType(String), _
                "Benutzerfeld5", GetType(String), "Gesamtgroesse", GetType(Double), "Dateianzahl", GetType(Long), _
                "Ordneranzahl", GetType(Long), "Label", GetType(String), "Seriennummer", GetType(String), _
                "Dateisystem", GetType(String), "Beschreibung", GetType(String))
            ' Making ID the primary key lets Rows.Find work in FindByID. It also makes the table
            ' reject a second row with the same ID and a row without an ID.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("ID")}
        End Sub

        ''' <summary>
        ''' Rows.Find returns Nothing when no row has this ID, so the result is Nothing and the
        ''' caller must check it before reading properties.
        ''' </summary>
        Public Function FindByID(ByVal ID As Long) As MedienRow
            Return CType(Me.Rows.Find(New Object() {ID}), MedienRow)
        End Function
    End Class

    ''' <summary>
    ''' Inhalt has no primary key, so duplicate IDs are kept and Rows.Find cannot be used on it.
    ''' ElternID has a column but no typed property.
    ''' </summary>
    Public Class InhaltDataTable
        Inherits TypedDataTable(Of InhaltRow)

        Public Sub New()
            MyBase.New("Inhalt", "ID", GetType(Long), "Name", GetType(String), "Ordner", GetType(Boolean), _
                "Dateigroesse", GetType(Double), "Datum", GetType(Date), "Ordnerpfad", GetType(String), _
                "ElternID", GetType(Long), "MediumID", GetType(Long), "Beschreibung", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' Einstellungen rows stay plain DataRow objects, so every setting is read by its column name.
    ''' </summary>
    Public Class EinstellungenDataTable
        Inherits TypedDataTable(Of Global.System.Data.DataRow)

        Public Sub New()
            MyBase.New("Einstellungen", "StandardSprache", GetType(String), "AutomatischesUpdate", GetType(Boolean), _
                "Kundennummer", GetType(String), "Lizenzname", GetType(String), "Lizenzschlüssel", GetType(String), _
                "Systemzeit", GetType(String), "Installationszeit", GetType(String), "Benutzerfeld1Name", GetType(String), _
                "Benutzerfeld2Name", GetType(String), "Benutzerfeld3Name", GetType(String), _
                "Benutzerfeld4Name", GetType(String), "Benutzerfeld5Name", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' Benutzerfeld1 uses its own row class, while Benutzerfeld2 and Benutzerfeld3 use the base
    ''' BenutzerfeldRow. All three have the same ID and Auswahl columns, so their rows read alike.
    ''' </summary>
    Public Class Benutzerfeld1DataTable
        Inherits TypedDataTable(Of Benutzerfeld1Row)

        Public Sub New()
            MyBase.New("Benutzerfeld1", "ID", GetType(Long), "Auswahl", GetType(String))
        End Sub
    End Class

    Public Class Benutzerfeld2DataTable
        Inherits TypedDataTable(Of BenutzerfeldRow)

        Public Sub New()
            MyBase.New("Benutzerfeld2", "ID", GetType(Long), "Auswahl", GetType(String))
        End Sub
    End Class

    Public Class Benutzerfeld3DataTable
        Inherits TypedDataTable(Of BenutzerfeldRow)

        Public Sub New()
            MyBase.New("Benutzerfeld3", "ID", GetType(Long), "Auswahl", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' Each getter converts the stored value with CType. A DBNull in the column makes that
    ''' conversion throw InvalidCastException, so callers that allow empty values catch it.
    ''' </summary>
    Public Class MedienRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Needed by NewRowFromBuilder, which finds this constructor through reflection.
        ''' </summary>
        Public Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property ID() As Long
            Get
                Return CType(Me("ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Bezeichnung() As String
            Get
                Return CType(Me("Bezeichnung"), String)
            End Get
        End Property

        Public ReadOnly Property Benutzerfeld1ID() As Long
            Get
                Return CType(Me("Benutzerfeld1ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Benutzerfeld2ID() As Long
            Get
                Return CType(Me("Benutzerfeld2ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Benutzerfeld3ID() As Long
            Get
                Return CType(Me("Benutzerfeld3ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Benutzerfeld4() As String
            Get
                Return CType(Me("Benutzerfeld4"), String)
            End Get
        End Property

        Public ReadOnly Property Benutzerfeld5() As String
            Get
                Return CType(Me("Benutzerfeld5"), String)
            End Get
        End Property

        Public ReadOnly Property Seriennummer() As String
            Get
                Return CType(Me("Seriennummer"), String)
            End Get
        End Property

        Public ReadOnly Property Beschreibung() As String
            Get
                Return CType(Me("Beschreibung"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed row of Inhalt. A folder row and a file row share the same columns, and Ordner tells
    ''' them apart.
    ''' </summary>
    Public Class InhaltRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property ID() As Long
            Get
                Return CType(Me("ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
        End Property

        Public ReadOnly Property Ordner() As Boolean
            Get
                Return CType(Me("Ordner"), Boolean)
            End Get
        End Property

        Public ReadOnly Property Dateigroesse() As Double
            Get
                Return CType(Me("Dateigroesse"), Double)
            End Get
        End Property

        ''' <summary>
        ''' Like the other getters, this throws when the stored date is DBNull. The tree code
        ''' catches that and shows "-" instead.
        ''' </summary>
        Public ReadOnly Property Datum() As Date
            Get
                Return CType(Me("Datum"), Date)
            End Get
        End Property

        Public ReadOnly Property Ordnerpfad() As String
            Get
                Return CType(Me("Ordnerpfad"), String)
            End Get
        End Property

        Public ReadOnly Property MediumID() As Long
            Get
                Return CType(Me("MediumID"), Long)
            End Get
        End Property

        ''' <summary>
        ''' Beschreibung is the only writable property of the row classes. Setting it on an
        ''' unchanged attached row changes its RowState to Modified.
        ''' </summary>
        Public Property Beschreibung() As String
            Get
                Return CType(Me("Beschreibung"), String)
            End Get
            Set(ByVal value As String)
                Me("Beschreibung") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base row of the three user-field tables. It reads ID and Auswahl by column name.
    ''' </summary>
    Public Class BenutzerfeldRow
        Inherits Global.System.Data.DataRow

        Public Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property ID() As Long
            Get
                Return CType(Me("ID"), Long)
            End Get
        End Property

        Public ReadOnly Property Auswahl() As String
            Get
                Return CType(Me("Auswahl"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Adds no members, but needs its own DataRowBuilder constructor because constructors are not
    ''' inherited and the reflection call in NewRowFromBuilder looks for one on this exact type.
    ''' </summary>
    Public Class Benutzerfeld1Row
        Inherits BenutzerfeldRow

        Public Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
