' ValtatiaAsset data layer: base classes for the typed datasets and data adapters, and DeklaritTransaction.
'
' Pattern for an entity <Name> (see Tables*.vb for complete examples):
'   Public Class <Name>DataSet : Inherits EntityDataSet
'       Sub New() : MyBase.New("<Name>DataSet", New <T>DataTable()) ' one table, made in the constructor
'       ReadOnly Property <T> As <T>DataTable                       ' Return CType(MainTable, <T>DataTable)
'       Class <T>DataTable : Inherits EntityTable(Of <T>Row)
'           Sub New() : MyBase.New("<T>", "<dbTable>", "<ColumnSpec>")
'               ColumnSpec = "AssetID Long PK, AssetNo String, AssetIsDisposed Boolean, ..." (column order =
'               table order; types: Long Integer Decimal Double Boolean Date String Bytes; "PK" = AUTO_INCREMENT
'               primary key, "KEY" = primary key the caller supplies; "<dbTable>" = Nothing for a read-only query table)
'           Default ReadOnly Property Item(i) As <T>Row is inherited; Add<T>Row(...) = Return AddRowValues(a, b, ...)
'               (values for every column but the AUTO_INCREMENT key, in column order)
'       Class <T>Row : Inherits EntityRow
'           Friend Sub New(rb As DataRowBuilder) : MyBase.New(rb)
'           Property X As Long : Get Return GetValue(Of Long)("X") : Set Me("X") = value
'   Public Class <Name>DataAdapter : Inherits TableDataAdapter(Of <Name>DataSet.<T>DataTable)
'       Fill(ds), Fill(ds, id As Long) and Update(ds) are inherited; other Fill overloads:
'       Public Overloads Function Fill(ds As DataSet, x As String) As Integer
'           Return FillSql(ds, SelectSql & " WHERE `Col` = @p0", x)     ' @p0, @p1, ... = the values in order
'   Read-only queries (views): adapter Inherits QueryDataAdapter(Of <table type>) and calls FillSql(ds, sql, args)
'   with its own SELECT; a table made with an empty ColumnSpec gets its columns from the first Fill.
' Adapters run on the current thread's open DeklaritTransaction (the innermost one) if there is one, otherwise on
' a connection of their own (autocommit). Fill appends rows (rows with the same primary key are refreshed).
' Update inserts Added rows (writing the new AUTO_INCREMENT id back), updates Modified rows by primary key,
' deletes Deleted rows, then accepts the changes. A typed getter on DBNull throws StrongTypingException
' (check row.IsNull("X") or IsDBNull(Rows(0)("X")) first). Other SQL in the data layer: DataAccess.Fill / Run / NewCommand.
Imports MySqlConnector

Namespace ValtatiaAsset

    Public Class DataAccess
        Public Shared ReadOnly Property ConnectionString As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings("ConnectionString")
            End Get
        End Property

        Public Shared Function OpenConnection() As MySqlConnection
            Dim cn As New MySqlConnection(ConnectionString)
            cn.Open()
            Return cn
        End Function

        ' Runs work on the current DeklaritTransaction's connection, or on a connection of its own.
        Public Shared Function Run(Of T)(work As Func(Of MySqlConnection, MySqlTransaction, T)) As T
            Dim cur As DeklaritTransaction = DeklaritTransaction.Current
            If cur IsNot Nothing Then Return work(cur.Connection, cur.Transaction)
            Using cn As MySqlConnection = OpenConnection()
                Return work(cn, Nothing)
            End Using
        End Function

        ' Appends the rows of a SELECT to table.
        Public Shared Function Fill(table As DataTable, sql As String, args As Object()) As Integer
            Return Run(Of Integer)(Function(cn, tr)
                                       Using cmd As MySqlCommand = NewCommand(cn, tr, sql, args)
                                           Using da As New MySqlDataAdapter(cmd)
                                               Return da.Fill(table)
                                           End Using
                                       End Using
                                   End Function)
        End Function

        Public Shared Function NewCommand(cn As MySqlConnection, tr As MySqlTransaction, sql As String, args As Object()) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, cn, tr)
            If args IsNot Nothing Then
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
                Next
            End If
            Return cmd
        End Function
    End Class

    ' A connection with an open transaction, current on this thread until disposed. Nested ones are separate
    ' connections; the innermost is the one adapters use. Dispose without Commit rolls back.
    Public Class DeklaritTransaction
        Implements IDisposable

        <ThreadStatic> Private Shared s_open As List(Of DeklaritTransaction)
        Private m_conn As MySqlConnection
        Private m_tran As MySqlTransaction

        Public Sub New()
            m_conn = DataAccess.OpenConnection()
            m_tran = m_conn.BeginTransaction()
            If s_open Is Nothing Then s_open = New List(Of DeklaritTransaction)
            s_open.Add(Me)
        End Sub

        Public Shared ReadOnly Property Current As DeklaritTransaction
            Get
                If s_open Is Nothing OrElse s_open.Count = 0 Then Return Nothing
                Return s_open(s_open.Count - 1)
            End Get
        End Property

        Public ReadOnly Property Connection As MySqlConnection
            Get
                Return m_conn
            End Get
        End Property

        Public ReadOnly Property Transaction As MySqlTransaction
            Get
                Return m_tran
            End Get
        End Property

        Public Sub Commit()
            m_tran.Commit()
            m_tran = Nothing
        End Sub

        Public Sub Rollback()
            If m_tran IsNot Nothing Then m_tran.Rollback()
            m_tran = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_conn Is Nothing Then Return
            Try
                Rollback()
            Finally
                m_conn.Dispose()
                m_conn = Nothing
                s_open.Remove(Me)
            End Try
        End Sub
    End Class

    Public Class EntityDataSet
        Inherits DataSet

        Protected Sub New(name As String, table As DataTable)
            DataSetName = name
            Tables.Add(table)
        End Sub

        Protected ReadOnly Property MainTable As DataTable
            Get
                Return Tables(0)
            End Get
        End Property
    End Class

    Public Class EntityTable
        Inherits DataTable

        Friend DbTable As String
        Friend KeyColumn As DataColumn
        Friend DbColumns As New List(Of DataColumn)

        Protected Sub New(name As String, dbTable As String, columnSpec As String)
            MyBase.New(name)
            Me.DbTable = dbTable
            For Each part As String In columnSpec.Split(","c)
                Dim w() As String = part.Trim().Split(" "c)
                If w(0) = "" Then Continue For
                Dim c As DataColumn = Columns.Add(w(0), ClrType(w(1)))
                DbColumns.Add(c)
                If w.Length > 2 Then
                    If w(2) = "PK" Then
                        c.AutoIncrement = True
                        c.AutoIncrementSeed = -1
                        c.AutoIncrementStep = -1
                    End If
                    KeyColumn = c
                    PrimaryKey = New DataColumn() {c}
                End If
            Next
        End Sub

        Private Shared Function ClrType(name As String) As Type
            Select Case name
                Case "Long" : Return GetType(Long)
                Case "Integer" : Return GetType(Integer)
                Case "Decimal" : Return GetType(Decimal)
                Case "Double" : Return GetType(Double)
                Case "Boolean" : Return GetType(Boolean)
                Case "Date" : Return GetType(Date)
                Case "Bytes" : Return GetType(Byte())
                Case Else : Return GetType(String)
            End Select
        End Function

        ' Adds a row with the values for the columns other than an AUTO_INCREMENT key, in column order.
        Protected Function AddRowValues(ParamArray values() As Object) As DataRow
            Dim r As DataRow = NewRow()
            Dim i As Integer = 0
            For Each c As DataColumn In DbColumns
                If c.AutoIncrement Then Continue For
                If i >= values.Length Then Exit For
                r(c) = If(values(i), DBNull.Value)
                i += 1
            Next
            Rows.Add(r)
            Return r
        End Function
    End Class

    Public Class EntityTable(Of TRow As DataRow)
        Inherits EntityTable

        Protected Sub New(name As String, dbTable As String, columnSpec As String)
            MyBase.New(name, dbTable, columnSpec)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As TRow
            Get
                Return CType(Rows(index), TRow)
            End Get
        End Property

        Protected Overloads Function AddRowValues(ParamArray values() As Object) As TRow
            Return CType(MyBase.AddRowValues(values), TRow)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return CType(Activator.CreateInstance(GetType(TRow), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), DataRow)
        End Function
    End Class

    Public Class EntityRow
        Inherits DataRow

        Protected Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Protected Function GetValue(Of T)(column As String) As T
            Dim v As Object = Me(column)
            If IsDBNull(v) Then
                Throw New StrongTypingException("The value for column '" & column & "' in table '" & Table.TableName & "' is DBNull.", Nothing)
            End If
            Return CType(v, T)
        End Function
    End Class

    ' Adapter for a read-only query: FillSql appends the rows of a SELECT to the dataset's TTable.
    Public Class QueryDataAdapter(Of TTable As {DataTable, New})

        ' The dataset's table of type TTable (or named like it); a plain DataSet gets one added.
        Protected Function TableOf(ds As DataSet) As TTable
            For Each t As DataTable In ds.Tables
                If TypeOf t Is TTable Then Return CType(t, TTable)
            Next
            Dim nt As New TTable()
            If ds.Tables.Contains(nt.TableName) Then Return CType(ds.Tables(nt.TableName), TTable)
            ds.Tables.Add(nt)
            Return nt
        End Function

        Protected Function FillSql(ds As DataSet, sql As String, ParamArray args() As Object) As Integer
            Return DataAccess.Fill(TableOf(ds), sql, args)
        End Function
    End Class

    ' Adapter for a table entity: Fill(ds), Fill(ds, id) and Update(ds) from the table's column spec.
    Public Class TableDataAdapter(Of TTable As {EntityTable, New})
        Inherits QueryDataAdapter(Of TTable)

        Private Shared s_def As TTable

        Protected Shared ReadOnly Property Def As TTable
            Get
                If s_def Is Nothing Then s_def = New TTable()
                Return s_def
            End Get
        End Property

        ' SELECT of all table columns, without WHERE.
        Protected Shared ReadOnly Property SelectSql As String
            Get
                Return "SELECT " & String.Join(", ", Def.DbColumns.Select(Function(c) "`" & c.ColumnName & "`")) & " FROM `" & Def.DbTable & "`"
            End Get
        End Property

        Public Overridable Function Fill(ds As DataSet) As Integer
            Return FillSql(ds, SelectSql)
        End Function

        Public Overridable Function Fill(ds As DataSet, id As Long) As Integer
            Return FillSql(ds, SelectSql & " WHERE `" & Def.KeyColumn.ColumnName & "` = @p0", id)
        End Function

        Public Overridable Function Update(ds As DataSet) As Integer
            Dim table As TTable = TableOf(ds)
            Dim key As String = table.KeyColumn.ColumnName
            Dim n As Integer = DataAccess.Run(Of Integer)(Function(cn, tr)
                Dim count As Integer = 0
                For Each r As DataRow In table.Rows.Cast(Of DataRow)().ToList()
                    Dim cols As New List(Of DataColumn)
                    Dim sql As String
                    Select Case r.RowState
                        Case DataRowState.Added
                            cols = table.DbColumns.Where(Function(c) Not c.AutoIncrement AndAlso Not IsDBNull(r(c))).ToList()
                            sql = "INSERT INTO `" & table.DbTable & "` (" & String.Join(", ", cols.Select(Function(c) "`" & c.ColumnName & "`")) &
                                  ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")"
                        Case DataRowState.Modified
                            cols = table.DbColumns.Where(Function(c) c IsNot table.KeyColumn).ToList()
                            sql = "UPDATE `" & table.DbTable & "` SET " & String.Join(", ", cols.Select(Function(c, i) "`" & c.ColumnName & "` = @p" & i)) &
                                  " WHERE `" & key & "` = @k"
                        Case DataRowState.Deleted
                            sql = "DELETE FROM `" & table.DbTable & "` WHERE `" & key & "` = @k"
                        Case Else
                            Continue For
                    End Select
                    Using cmd As MySqlCommand = DataAccess.NewCommand(cn, tr, sql, cols.Select(Function(c) r(c)).ToArray())
                        If r.RowState <> DataRowState.Added Then cmd.Parameters.AddWithValue("@k", r(key, DataRowVersion.Original))
                        count += cmd.ExecuteNonQuery()
                        If r.RowState = DataRowState.Added AndAlso table.KeyColumn.AutoIncrement Then r(key) = cmd.LastInsertedId
                    End Using
                Next
                Return count
            End Function)
            table.AcceptChanges()
            Return n
        End Function
    End Class

End Namespace
