''' <summary>
''' Typed DataSet the grids bind to: one table, TagData, with a row per tag.
''' </summary>
<System.ComponentModel.DesignerCategory("Code")>
Public Class dsTagData
    Inherits DataSet

    ''' <summary>
    ''' Same table instance the constructor adds to Tables, so rows added through this property are
    ''' the set's own rows.
    ''' </summary>
    Public ReadOnly Property TagData As TagDataDataTable

    Public Sub New()
        DataSetName = "dsTagData"
        TagData = New TagDataDataTable
        ' Without this the set would not hold the table, and a binding to the set with the member
        ' TagData would find nothing.
        Tables.Add(TagData)
    End Sub

    Public Class TagDataDataTable
        Inherits DataTable

        Public Sub New()
            ' The table's name, which a binding's DataMember must use to reach these rows.
            MyBase.New("TagData")
            ' No column sets a DefaultValue or disallows nulls, so every field of a new row starts
            ' as DBNull until it is set.
            For Each name As String In {"_Id", "JobNbr", "Assembly", "Component", "Type", "MobileStation", "ShippedSuccess", "LastSeen"}
                Columns.Add(name, GetType(String))
            Next
            Columns.Add("Height", GetType(Decimal))
            Columns.Add("Width", GetType(Decimal))
            Columns.Add("Expected", GetType(Boolean))
            Columns.Add("Timestamp", GetType(Date))
        End Sub

        ''' <summary>
        ''' NewRow builds its row through NewRowFromBuilder, so this cast succeeds; the row stays
        ''' detached from the table until AddTagDataRow adds it.
        ''' </summary>
        Public Function NewTagDataRow() As TagDataRow
            Return CType(NewRow(), TagDataRow)
        End Function

        Public Sub AddTagDataRow(row As TagDataRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Together with NewRowFromBuilder this makes every row this table creates a TagDataRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TagDataRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New TagDataRow(builder)
        End Function
    End Class

    Public Class TagDataRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so code outside this assembly gets rows only through NewTagDataRow.
        ''' </summary>
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property _Id As String
            Get
                ' CStr of a DBNull throws InvalidCastException, so reading a field that was never
                ' set fails instead of returning an empty string; each getter below behaves the
                ' same way.
                Return CStr(Me("_Id"))
            End Get
            Set(value As String)
                Me("_Id") = value
            End Set
        End Property

        Public Property JobNbr As String
            Get
                Return CStr(Me("JobNbr"))
            End Get
            Set(value As String)
                Me("JobNbr") = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the column named Assembly, not one named _Assembly.
        ''' </summary>
        Public Property _Assembly As String
            Get
                Return CStr(Me("Assembly"))
            End Get
            Set(value As String)
                Me("Assembly") = value
            End Set
        End Property

        Public Property Component As String
            Get
                Return CStr(Me("Component"))
            End Get
            Set(value As String)
                Me("Component") = value
            End Set
        End Property

        Public Property Type As String
            Get
                Return CStr(Me("Type"))
            End Get
            Set(value As String)
                Me("Type") = value
            End Set
        End Property

        Public Property MobileStation As String
            Get
                Return CStr(Me("MobileStation"))
            End Get
            Set(value As String)
                Me("MobileStation") = value
            End Set
        End Property

        Public Property ShippedSuccess As String
            Get
                Return CStr(Me("ShippedSuccess"))
            End Get
            Set(value As String)
                Me("ShippedSuccess") = value
            End Set
        End Property

        Public Property LastSeen As String
            Get
                Return CStr(Me("LastSeen"))
            End Get
            Set(value As String)
                Me("LastSeen") = value
            End Set
        End Property

        Public Property Height As Decimal
            Get
                Return CDec(Me("Height"))
            End Get
            Set(value As Decimal)
                Me("Height") = value
            End Set
        End Property

        Public Property Width As Decimal
            Get
                Return CDec(Me("Width"))
            End Get
            Set(value As Decimal)
                Me("Width") = value
            End Set
        End Property

        ''' <summary>
        ''' On a row whose Expected was never set, this throws rather than reading as False.
        ''' </summary>
        Public Property Expected As Boolean
            Get
                Return CBool(Me("Expected"))
            End Get
            Set(value As Boolean)
                Me("Expected") = value
            End Set
        End Property

        Public Property Timestamp As Date
            Get
                Return CDate(Me("Timestamp"))
            End Get
            Set(value As Date)
                Me("Timestamp") = value
            End Set
        End Property
    End Class
End Class
