''' <summary>
''' The user's settings: one table Information of values keyed by Owner and PropertyName. A typed
''' DataSet written by hand, so that WriteXml and ReadXml keep its rows as InformationRow.
''' </summary>
Public Class UserConfiguration
    Inherits DataSet

    Public Sub New()
        DataSetName = "UserConfiguration"
        Tables.Add(New InformationDataTable)
    End Sub

    Public ReadOnly Property Information() As InformationDataTable
        Get
            Return CType(Tables("Information"), InformationDataTable)
        End Get
    End Property

    Public Class InformationDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Information")
            Columns.Add("Id", GetType(Integer))
            Columns.Add("Owner", GetType(String))
            Columns.Add("PropertyName", GetType(String))
            Columns.Add("NumericValue", GetType(Double))
            Columns.Add("DateValue", GetType(Date))
            Columns.Add("StringValue", GetType(String))
            Columns.Add("BooleanValue", GetType(Boolean))
            ' Owner plus PropertyName is the key, so adding a second row with the same pair throws
            ' ConstraintException, and Rows.Find below depends on this key being set.
            PrimaryKey = New DataColumn() {Columns("Owner"), Columns("PropertyName")}
        End Sub

        Public Function FindByOwnerPropertyName(ByVal Owner As String, ByVal PropertyName As String) As InformationRow
            ' Returns Nothing when no row has that pair, which is how callers tell a missing
            ' setting.
            Return CType(Rows.Find(New Object() {Owner, PropertyName}), InformationRow)
        End Function

        Public Function AddInformationRow(ByVal Id As Integer, ByVal Owner As String, ByVal PropertyName As String, ByVal NumericValue As Double, ByVal DateValue As Date, ByVal StringValue As String, ByVal BooleanValue As Boolean) As InformationRow
            Dim row As InformationRow = CType(NewRow(), InformationRow)
            ' Values are placed by position, so this order must match the column order added in
            ' New.
            row.ItemArray = New Object() {Id, Owner, PropertyName, NumericValue, DateValue, StringValue, BooleanValue}
            Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' Makes NewRow, and rows loaded by ReadXml, come back as InformationRow, so the casts to
        ''' InformationRow hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InformationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(InformationRow)
        End Function
    End Class

    Public Class InformationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property NumericValue() As Double
            Get
                ' Each getter converts the stored object; a DBNull value, such as a column left
                ' out of loaded XML, makes the conversion throw InvalidCastException.
                Return CDbl(Me("NumericValue"))
            End Get
            Set(ByVal value As Double)
                Me("NumericValue") = value
            End Set
        End Property

        Public Property DateValue() As Date
            Get
                ' A row made by AddInformationRow with Nothing as its date holds Date.MinValue
                ' rather than DBNull, so this read succeeds.
                Return CDate(Me("DateValue"))
            End Get
            Set(ByVal value As Date)
                Me("DateValue") = value
            End Set
        End Property

        Public Property StringValue() As String
            Get
                Return CStr(Me("StringValue"))
            End Get
            Set(ByVal value As String)
                Me("StringValue") = value
            End Set
        End Property

        Public Property BooleanValue() As Boolean
            Get
                Return CBool(Me("BooleanValue"))
            End Get
            Set(ByVal value As Boolean)
                Me("BooleanValue") = value
            End Set
        End Property
    End Class

End Class
