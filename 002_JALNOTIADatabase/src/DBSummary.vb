''' <summary>
''' What GetDatabaseSummary finds on a server: one Summary row per database of ours, and the
''' batteries and chargers each holds, tied to it by Name.
''' </summary>
Public Class DBSummary
    Inherits DataSet

    ''' <summary>
    ''' The three tables are created with the data set and added in its constructor. No DataRelation
    ''' or key is defined, so Battery and Charger rows match a Summary row only by equal Name
    ''' values, and nothing checks that match.
    ''' </summary>
    Public ReadOnly Summary As New SummaryDataTable
    Public ReadOnly Battery As New BatteryDataTable
    Public ReadOnly Charger As New ChargerDataTable

    Public Sub New()
        ' DataSetName becomes the root element name when the data set is written to or read from
        ' XML.
        DataSetName = "DBSummary"
        ' The order of adding fixes the Tables indexes: Summary is 0, Battery 1 and Charger 2.
        Tables.Add(Summary)
        Tables.Add(Battery)
        Tables.Add(Charger)
    End Sub

    ''' <summary>
    ''' The columns allow DBNull by default, so a row can be added with fields unset. The typed
    ''' getters in SummaryRow then fail on those fields.
    ''' </summary>
    Public Class SummaryDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Summary")
            Columns.Add("Name", GetType(String))
            Columns.Add("Customer", GetType(String))
            Columns.Add("Description", GetType(String))
            Columns.Add("DateCreated", GetType(Date))
            Columns.Add("LastUpdate", GetType(Date))
            Columns.Add("Version", GetType(String))
            Columns.Add("BatteryCount", GetType(Integer))
            Columns.Add("ChargerCount", GetType(Integer))
        End Sub

        ''' <summary>
        ''' The table has no NewSummaryRow. Callers get a SummaryRow by casting the result of
        ''' NewRow, which works because of the two overrides below.
        ''' </summary>
        Public Sub AddSummaryRow(ByVal row As SummaryRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' DataTable asks for this type when it builds typed row arrays, for example in Select, so
        ''' the arrays hold SummaryRow items.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(SummaryRow)
        End Function

        ''' <summary>
        ''' NewRow calls this method, so every row this table creates is a SummaryRow rather than a
        ''' plain DataRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SummaryRow(builder)
        End Function
    End Class

    Public Class SummaryRow
        Inherits DataRow

        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so outside this assembly a row can
        ''' only come from its table's NewRow.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Name() As String
            Get
                ' CStr on a DBNull value throws InvalidCastException, so Name must be set before
                ' it is read. The other getters in these row classes follow the same rule.
                Return CStr(Me("Name"))
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Customer() As String
            Get
                Return CStr(Me("Customer"))
            End Get
            Set(ByVal value As String)
                Me("Customer") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CStr(Me("Description"))
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property DateCreated() As Date
            Get
                ' CDate also throws on DBNull, so a row that was never given a DateCreated cannot
                ' be read through this property.
                Return CDate(Me("DateCreated"))
            End Get
            Set(ByVal value As Date)
                Me("DateCreated") = value
            End Set
        End Property

        Public Property LastUpdate() As Date
            Get
                Return CDate(Me("LastUpdate"))
            End Get
            Set(ByVal value As Date)
                Me("LastUpdate") = value
            End Set
        End Property

        Public Property Version() As String
            Get
                Return CStr(Me("Version"))
            End Get
            Set(ByVal value As String)
                Me("Version") = value
            End Set
        End Property

        ''' <summary>
        ''' BatteryCount is a stored value that is set by hand. It is not counted from the Battery
        ''' table, so nothing keeps the two in step.
        ''' </summary>
        Public Property BatteryCount() As Integer
            Get
                Return CInt(Me("BatteryCount"))
            End Get
            Set(ByVal value As Integer)
                Me("BatteryCount") = value
            End Set
        End Property

        Public Property ChargerCount() As Integer
            Get
                Return CInt(Me("ChargerCount"))
            End Get
            Set(ByVal value As Integer)
                Me("ChargerCount") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Battery and Charger share the same three-column shape, which differs only in the id column.
    ''' Name holds the database the row belongs to.
    ''' </summary>
    Public Class BatteryDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Battery")
            Columns.Add("Name", GetType(String))
            Columns.Add("BatteryID", GetType(String))
            Columns.Add("Records", GetType(Integer))
        End Sub

        Public Function NewBatteryRow() As BatteryRow
            ' The new row is detached. It takes part in the table only after AddBatteryRow. The
            ' CType succeeds because NewRowFromBuilder below returns a BatteryRow.
            Return CType(NewRow(), BatteryRow)
        End Function

        ''' <summary>
        ''' Rows.Add throws if the row already belongs to a table. Adding a row taken from the
        ''' Charger table also fails.
        ''' </summary>
        Public Sub AddBatteryRow(ByVal row As BatteryRow)
            Rows.Add(row)
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(BatteryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New BatteryRow(builder)
        End Function
    End Class

    Public Class BatteryRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Name() As String
            Get
                Return CStr(Me("Name"))
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property BatteryID() As String
            Get
                Return CStr(Me("BatteryID"))
            End Get
            Set(ByVal value As String)
                Me("BatteryID") = value
            End Set
        End Property

        ''' <summary>
        ''' Records is an Integer column, so counts above Int32.MaxValue cannot be stored here.
        ''' </summary>
        Public Property Records() As Integer
            Get
                Return CInt(Me("Records"))
            End Get
            Set(ByVal value As Integer)
                Me("Records") = value
            End Set
        End Property
    End Class

    Public Class ChargerDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Charger")
            Columns.Add("Name", GetType(String))
            Columns.Add("ChargerID", GetType(String))
            Columns.Add("Records", GetType(Integer))
        End Sub

        ''' <summary>
        ''' ChargerRow is created the same way as BatteryRow, and it must also be added with
        ''' AddChargerRow before it counts as part of the table.
        ''' </summary>
        Public Function NewChargerRow() As ChargerRow
            Return CType(NewRow(), ChargerRow)
        End Function

        Public Sub AddChargerRow(ByVal row As ChargerRow)
            Rows.Add(row)
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(ChargerRow)
        End Function

        ''' <summary>
        ''' Without this override, NewChargerRow's cast to ChargerRow would throw.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ChargerRow(builder)
        End Function
    End Class

    Public Class ChargerRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Name() As String
            Get
                Return CStr(Me("Name"))
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property ChargerID() As String
            Get
                Return CStr(Me("ChargerID"))
            End Get
            Set(ByVal value As String)
                Me("ChargerID") = value
            End Set
        End Property

        Public Property Records() As Integer
            Get
                Return CInt(Me("Records"))
            End Get
            Set(ByVal value As Integer)
                Me("Records") = value
            End Set
        End Property
    End Class
End Class
