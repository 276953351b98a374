Imports MySqlConnector

' Typed DataSet of the fahrzeug table, with the members that the forms use.
Partial Public Class DsFahrzeuge
    Inherits DataSet

    ''' <summary>
    ''' The one table instance; the constructor also registers it in Tables, so the adapter's
    ''' Update, which looks the table up by the name "fahrzeug", works on the same object that this
    ''' property returns.
    ''' </summary>
    Private tablefahrzeug As fahrzeugDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DsFahrzeuge"
        Me.tablefahrzeug = New fahrzeugDataTable()
        MyBase.Tables.Add(Me.tablefahrzeug)
    End Sub

    Public ReadOnly Property fahrzeug() As fahrzeugDataTable
        Get
            Return Me.tablefahrzeug
        End Get
    End Property

    Partial Public Class fahrzeugDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("fahrzeug")
            ' Columns.Add returns the new column, so ID is created and made the only primary key
            ' in one step; a second row with the same ID raises a ConstraintException.
            Me.PrimaryKey = New DataColumn() {Me.Columns.Add("ID", GetType(Integer))}
            Me.Columns.Add("KundeIDNR", GetType(Integer))
            Me.Columns.Add("Marke", GetType(String))
            Me.Columns.Add("Modell", GetType(String))
            Me.Columns.Add("FIN", GetType(String))
            Me.Columns.Add("Motorcode", GetType(String))
            Me.Columns.Add("KMStand", GetType(Integer))
            Me.Columns.Add("Zulassungsdatum", GetType(Date))
            Me.Columns.Add("Kennzeichen", GetType(String))
            Me.Columns.Add("Notiz", GetType(String))
        End Sub

        ''' <summary>
        ''' This override makes NewRow and Fill create fahrzeugRow objects, so rows can be cast to
        ''' fahrzeugRow; GetRowType has to name the same type.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New fahrzeugRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(fahrzeugRow)
        End Function
    End Class

    Partial Public Class fahrzeugRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID() As Integer
            Get
                ' A row whose ID is DBNull makes CType throw InvalidCastException, so check IsNull
                ' before reading through this property.
                Return CType(Me("ID"), Integer)
            End Get
            Set(value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property KundeIDNR() As Integer
            Get
                Return CType(Me("KundeIDNR"), Integer)
            End Get
            Set(value As Integer)
                Me("KundeIDNR") = value
            End Set
        End Property
    End Class
End Class

Namespace DsFahrzeugeTableAdapters

    ' Reads and writes the fahrzeug table; the command builder writes inserts, updates and deletes.
    Partial Public Class fahrzeugTableAdapter
        Inherits System.ComponentModel.Component

        Private ReadOnly _adapter As MySqlDataAdapter

        Public Sub New()
            ' The adapter below is given this object, so the connection string must be set on this
            ' instance before Fill runs.
            Me.Connection = New MySqlConnection()
            Me.ClearBeforeFill = True
            Me._adapter = New MySqlDataAdapter("select * from fahrzeug", Me.Connection)
            ' The builder is kept only as a local, yet it is attached to the adapter and generates
            ' the insert, update and delete commands when Update runs; OverwriteChanges puts only
            ' the primary key into their where clauses, so the last save wins.
            Dim builder As New MySqlCommandBuilder(Me._adapter) With {.ConflictOption = ConflictOption.OverwriteChanges}
        End Sub

        Public Property Connection() As MySqlConnection

        Public Property ClearBeforeFill() As Boolean

        Public Overridable Function Fill(ByVal dataTable As DsFahrzeuge.fahrzeugDataTable) As Integer
            ' With ClearBeforeFill set, each Fill replaces the rows; without it, the primary key
            ' merges incoming rows into existing rows that have the same ID.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Return Me._adapter.Fill(dataTable)
        End Function

        Public Overridable Function Update(ByVal dataSet As DsFahrzeuge) As Integer
            ' Each row is sent according to its RowState, and the number of rows affected comes
            ' back; a rejected row raises an exception, which the caller has to handle.
            Return Me._adapter.Update(dataSet, "fahrzeug")
        End Function
    End Class
End Namespace
