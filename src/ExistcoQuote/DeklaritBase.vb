Imports System.Data.SqlClient

Namespace ExistcoQuote

    ''' <summary>
    ''' A typed DataSet that holds exactly one table, created with the DataSet, so callers may read it
    ''' as Tables(0) or bind the DataSet itself.
    ''' </summary>
    Public MustInherit Class DeklaritDataSet
        Inherits DataSet

        Protected Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName & "DataSet")
            Tables.Add(table)
        End Sub
    End Class

    ''' <summary>
    ''' A typed table. The column list reads "Name Type[ Flags], ...": types are int, short, long, string,
    ''' bool, date, money and bytes; flag "identity" makes the column the key, auto-numbered -1, -2, ...
    ''' until Update stores the row and reads the real value back; flag "key" makes it a key the caller
    ''' supplies; flag "zeronull" stores a 0 as NULL (an optional reference left empty by a combo).
    ''' </summary>
    Public MustInherit Class DeklaritTable(Of TRow As DataRow)
        Inherits DataTable

        Protected Sub New(ByVal name As String, ByVal columnList As String)
            MyBase.New(name)
            For Each spec As String In columnList.Split(","c)
                Dim parts() As String = spec.Trim().Split(" "c)
                Dim col As DataColumn = Columns.Add(parts(0), ColumnType(parts(1)))
                For Each flag As String In parts.Skip(2)
                    Select Case flag
                        Case "identity"
                            col.AutoIncrement = True
                            col.AutoIncrementSeed = -1
                            col.AutoIncrementStep = -1
                            PrimaryKey = New DataColumn() {col}
                        Case "key"
                            PrimaryKey = New DataColumn() {col}
                        Case "zeronull"
                            col.ExtendedProperties("ZeroIsNull") = True
                    End Select
                Next
            Next
        End Sub

        Private Shared Function ColumnType(ByVal name As String) As Type
            Select Case name
                Case "int" : Return GetType(Integer)
                Case "short" : Return GetType(Short)
                Case "long" : Return GetType(Long)
                Case "bool" : Return GetType(Boolean)
                Case "date" : Return GetType(Date)
                Case "money" : Return GetType(Decimal)
                Case "bytes" : Return GetType(Byte())
                Case Else : Return GetType(String)
            End Select
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
            Get
                Return CType(Rows(index), TRow)
            End Get
        End Property

        ''' <summary>Adds a row from values given in column order, after an identity key.</summary>
        Protected Function AddRowFrom(ByVal ParamArray values() As Object) As TRow
            Dim row As TRow = CType(NewRow(), TRow)
            Dim first As Integer = If(PrimaryKey.Length = 1 AndAlso PrimaryKey(0).AutoIncrement, 1, 0)
            For i As Integer = 0 To values.Length - 1
                row(first + i) = If(values(i), DBNull.Value)
            Next
            Rows.Add(row)
            Return row
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return CType(Activator.CreateInstance(GetType(TRow), builder), DataRow)
        End Function
    End Class

    ''' <summary>A typed row: its properties read and write the column of the same name.</summary>
    Public MustInherit Class DeklaritRow
        Inherits DataRow

        Protected Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Protected Function GetField(Of T)(ByVal column As String) As T
            Dim value As Object = Me(column)
            If value Is DBNull.Value Then
                Throw New StrongTypingException("The value for column '" & column & "' in table '" & Table.TableName & "' is DBNull.", Nothing)
            End If
            Return CType(value, T)
        End Function

        Protected Sub SetField(ByVal column As String, ByVal value As Object)
            Me(column) = If(value, DBNull.Value)
        End Sub
    End Class

    ''' <summary>
    ''' Reads rows into the DataSet's table and writes its changes back with plain SQL, every value a
    ''' parameter. Inside a DeklaritTransaction it works on that transaction's connection; outside one it
    ''' opens its own connection (and, for Update, its own transaction, committed at the end).
    ''' </summary>
    Public MustInherit Class DeklaritDataAdapter
        Private ReadOnly m_table As String
        Private ReadOnly m_select As String
        Private ReadOnly m_orderBy As String

        ''' <summary>An adapter over one base table: its columns are the typed table's columns.</summary>
        Protected Sub New(ByVal tableName As String)
            m_table = tableName
        End Sub

        ''' <summary>A read-only adapter over a SELECT (a view): Fill only.</summary>
        Protected Sub New(ByVal selectSql As String, ByVal orderBy As String)
            m_select = selectSql
            m_orderBy = orderBy
        End Sub

        ''' <summary>Fills ds.Tables(0) with the rows matching where; values become @p0, @p1, ...</summary>
        Protected Function FillWhere(ByVal ds As DataSet, ByVal where As String, ByVal ParamArray values() As Object) As Integer
            Dim table As DataTable = ds.Tables(0)
            Dim sql As String = m_select
            Dim orderBy As String = m_orderBy
            If sql Is Nothing Then
                sql = "SELECT " & ColumnList(table) & " FROM " & m_table
                orderBy = table.Columns(0).ColumnName
            End If
            If where <> "" Then sql &= " WHERE " & where
            If orderBy <> "" Then sql &= " ORDER BY " & orderBy
            Return Execute(False,
                Function(cmd As SqlCommand) As Integer
                    cmd.CommandText = sql
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("@p" & i, If(values(i), ""))
                    Next
                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        Return LoadRows(table, reader)
                    End Using
                End Function)
        End Function

        Private Shared Function LoadRows(ByVal table As DataTable, ByVal reader As SqlDataReader) As Integer
            Dim ordinals(table.Columns.Count - 1) As Integer
            For c As Integer = 0 To ordinals.Length - 1
                ordinals(c) = -1
                For f As Integer = 0 To reader.FieldCount - 1
                    If String.Equals(reader.GetName(f), table.Columns(c).ColumnName, StringComparison.OrdinalIgnoreCase) Then ordinals(c) = f
                Next
            Next
            Dim count As Integer = 0
            table.BeginLoadData()
            Try
                While reader.Read()
                    Dim values(ordinals.Length - 1) As Object
                    For c As Integer = 0 To ordinals.Length - 1
                        values(c) = If(ordinals(c) < 0, DBNull.Value, reader.GetValue(ordinals(c)))
                    Next
                    table.LoadDataRow(values, True)
                    count += 1
                End While
            Finally
                table.EndLoadData()
            End Try
            Return count
        End Function

        ''' <summary>
        ''' Writes the added, changed and deleted rows of ds.Tables(0). An added row's identity key and
        ''' other columns are read back into it, so it holds the stored values when Update returns.
        ''' </summary>
        Public Function Update(ByVal ds As DataSet) As Integer
            If m_table Is Nothing Then Throw New NotSupportedException("This data adapter is read-only.")
            Dim table As DataTable = ds.Tables(0)
            Dim changed As DataRow() = table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Unchanged).ToArray()
            If changed.Length = 0 Then Return 0
            Return Execute(True,
                Function(cmd As SqlCommand) As Integer
                    Dim count As Integer = 0
                    For Each row As DataRow In changed
                        count += WriteRow(cmd, table, row)
                        row.AcceptChanges()
                    Next
                    Return count
                End Function)
        End Function

        Private Function WriteRow(ByVal cmd As SqlCommand, ByVal table As DataTable, ByVal row As DataRow) As Integer
            Dim key As DataColumn = table.PrimaryKey(0)
            Dim identity As Boolean = key.AutoIncrement
            Dim names As New List(Of String)
            cmd.Parameters.Clear()
            If row.RowState <> DataRowState.Deleted Then
                For Each col As DataColumn In table.Columns
                    If col Is key AndAlso (identity OrElse row.RowState = DataRowState.Modified) Then Continue For
                    names.Add(col.ColumnName)
                    AddValue(cmd, "@p" & (names.Count - 1), col, row(col))
                Next
            End If
            Select Case row.RowState
                Case DataRowState.Added
                    cmd.CommandText = "INSERT INTO " & m_table & " (" & String.Join(", ", names) & ") VALUES (" &
                        String.Join(", ", names.Select(Function(n, i) "@p" & i)) & ")"
                    If identity Then
                        cmd.CommandText &= "; SELECT " & ColumnList(table) & " FROM " & m_table & " WHERE " & key.ColumnName & " = SCOPE_IDENTITY()"
                        Using reader As SqlDataReader = cmd.ExecuteReader()
                            If Not reader.Read() Then Throw New DataException("The new " & m_table & " row could not be read back.")
                            For Each col As DataColumn In table.Columns
                                row(col) = reader(col.ColumnName)
                            Next
                        End Using
                        Return 1
                    End If
                Case DataRowState.Modified
                    cmd.CommandText = "UPDATE " & m_table & " SET " & String.Join(", ", names.Select(Function(n, i) n & " = @p" & i)) &
                        " WHERE " & key.ColumnName & " = @key"
                    AddValue(cmd, "@key", key, row(key, DataRowVersion.Original))
                Case Else
                    cmd.CommandText = "DELETE FROM " & m_table & " WHERE " & key.ColumnName & " = @key"
                    AddValue(cmd, "@key", key, row(key, DataRowVersion.Original))
            End Select
            Return cmd.ExecuteNonQuery()
        End Function

        Private Shared Sub AddValue(ByVal cmd As SqlCommand, ByVal name As String, ByVal col As DataColumn, ByVal value As Object)
            If value IsNot DBNull.Value AndAlso col.ExtendedProperties.ContainsKey("ZeroIsNull") AndAlso Convert.ToInt64(value) = 0 Then value = DBNull.Value
            cmd.Parameters.Add(name, SqlTypeOf(col.DataType)).Value = value
        End Sub

        Private Shared Function SqlTypeOf(ByVal type As Type) As SqlDbType
            Select Case Type.GetTypeCode(type)
                Case TypeCode.Int32 : Return SqlDbType.Int
                Case TypeCode.Int16 : Return SqlDbType.SmallInt
                Case TypeCode.Int64 : Return SqlDbType.BigInt
                Case TypeCode.Boolean : Return SqlDbType.Bit
                Case TypeCode.DateTime : Return SqlDbType.DateTime
                Case TypeCode.Decimal : Return SqlDbType.Money
                Case TypeCode.String : Return SqlDbType.NVarChar
                Case Else : Return SqlDbType.VarBinary
            End Select
        End Function

        Private Shared Function ColumnList(ByVal table As DataTable) As String
            Return String.Join(", ", table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        End Function

        ''' <summary>Runs work on the ambient transaction's command, or on a connection of its own.</summary>
        Private Shared Function Execute(ByVal write As Boolean, ByVal work As Func(Of SqlCommand, Integer)) As Integer
            Dim ambient As DeklaritTransaction = DeklaritTransaction.Current
            If ambient IsNot Nothing Then
                Using cmd As SqlCommand = ambient.CreateCommand()
                    Return work(cmd)
                End Using
            End If
            Using connection As New SqlConnection(ApplicationVariables.g_strConnectionString)
                connection.Open()
                Using cmd As SqlCommand = connection.CreateCommand()
                    If Not write Then Return work(cmd)
                    Using transaction As SqlTransaction = connection.BeginTransaction()
                        cmd.Transaction = transaction
                        Dim count As Integer = work(cmd)
                        transaction.Commit()
                        Return count
                    End Using
                End Using
            End Using
        End Function
    End Class

End Namespace
