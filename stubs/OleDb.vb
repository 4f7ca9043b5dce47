' Stand-in for the OLE DB classes that vip_edit calls, compiled in on non-Windows builds: Mono's
' System.Data.OleDb is not implemented and the Jet engine is a Windows DLL. The SQL is handed on to
' SQLite through Mono.Data.Sqlite, so vip.mdb is an SQLite file here. As in OLE DB, ? parameters
' are bound by position, not by name. Jet's Excel driver is stood in for by NPOI's .xls writer.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports NPOI.HSSF.UserModel

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only Integer and WChar are defined in this stub, with the same values as in
    ''' System.Data.OleDb, which has many more members.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        WChar = 130
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New SqliteConnection

        Public Overrides Property ConnectionString As String = ""

        ' Only Data Source is read. |DataDirectory| is the AppDomain's DataDirectory, else the
        ' program's folder, as in .NET; like Jet, a missing file is an error.
        Public Overrides Sub Open()
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
            Dim path As String = CStr(builder("Data Source")).Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c))
            Inner.ConnectionString = "Data Source=" & path.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True"
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions are refused here with NotSupportedException, unlike OleDbConnection, whose
        ''' BeginTransaction starts one through the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Overrides Property DesignTimeVisible As Boolean = True
        Protected Overrides Property DbConnection As DbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ' A SQLite command with this text and the parameters' values, unnamed so that they bind in order.
        Private Function CreateInner() As SqliteCommand
            ' CommandTimeout, CommandType and Transaction are not passed on to SQLite here, unlike
            ' OleDbCommand, which applies them.
            Dim inner As New SqliteCommand(CommandText, CType(Connection, OleDbConnection).Inner)
            For Each parameter As OleDbParameter In _parameters
                inner.Parameters.Add(New SqliteParameter With {.Value = parameter.Value})
            Next
            Return inner
        End Function

        ' SELECT ... INTO [Excel 8.0;DATABASE=file].[sheet] FROM ...: Jet's Excel driver writes the
        ' result to a new workbook.
        Private Shared ReadOnly ExcelInto As New Regex("^\s*SELECT\s+(?<columns>.*?)\s+INTO\s+\[Excel 8\.0;DATABASE=(?<file>[^\]]*)\]\.\[(?<sheet>[^\]]*)\]\s+(?<from>FROM\s.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim excel As Match = ExcelInto.Match(CommandText)
            Using inner As SqliteCommand = CreateInner()
                If Not excel.Success Then Return inner.ExecuteNonQuery()
                inner.CommandText = "SELECT " & excel.Groups("columns").Value & " " & excel.Groups("from").Value
                Using reader As SqliteDataReader = inner.ExecuteReader()
                    Return WriteWorkbook(reader, excel.Groups("file").Value, excel.Groups("sheet").Value)
                End Using
            End Using
        End Function

        ' An Excel 97-2003 workbook with one sheet: the column names, then a row for each record,
        ' numbers as numbers and text as text. Returns the number of records.
        Private Shared Function WriteWorkbook(ByVal reader As DbDataReader, ByVal file As String, ByVal sheetName As String) As Integer
            Dim workbook As New HSSFWorkbook
            Dim sheet = workbook.CreateSheet(sheetName)
            Dim header = sheet.CreateRow(0)
            For i As Integer = 0 To reader.FieldCount - 1
                header.CreateCell(i).SetCellValue(reader.GetName(i))
            Next
            Dim count As Integer = 0
            While reader.Read()
                count += 1
                Dim row = sheet.CreateRow(count)
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim value As Object = reader.GetValue(i)
                    If TypeOf value Is String Then
                        row.CreateCell(i).SetCellValue(CStr(value))
                    ElseIf Not IsDBNull(value) Then
                        row.CreateCell(i).SetCellValue(Convert.ToDouble(value))
                    End If
                Next
            End While
            Using stream As New IO.FileStream(file.Replace("\"c, IO.Path.DirectorySeparatorChar), IO.FileMode.CreateNew)
                workbook.Write(stream)
            End Using
            Return count
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using inner As SqliteCommand = CreateInner()
                Return inner.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return CreateInner().ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Prepare and Cancel do nothing in this stub, while OleDbCommand's prepare or cancel the
        ''' command at the provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function
    End Class

    ''' <summary>
    ''' The adapter has no members of its own here, so the OleDbDataAdapter constructors that take a
    ''' command, or a query with a connection, are missing, and its commands are typed as DbCommand.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        ''' <summary>
        ''' dataType, precision and scale are dropped here, so DbType stays Object; OleDbParameter
        ''' sets its type from dataType.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.ParameterName = name
            Me.Size = size
            Me.Direction = direction
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of DbParameter)

        ''' <summary>
        ''' A null value is added to the list here, where OleDbParameterCollection throws
        ''' ArgumentNullException.
        ''' </summary>
        Public Overrides Function Add(ByVal value As Object) As Integer
            _items.Add(CType(value, DbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _items.Contains(TryCast(value, DbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' An unknown name gives an index of -1, so the list throws ArgumentOutOfRangeException
            ' here, as RemoveAt and SetParameter by name also do; OleDbParameterCollection throws
            ' IndexOutOfRangeException instead.
            Return _items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, CType(value, DbParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return CType(_items, ICollection).SyncRoot
            End Get
        End Property

        Public Overrides Sub Remove(ByVal value As Object)
            _items.Remove(CType(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _items(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _items(IndexOf(parameterName)) = value
        End Sub
    End Class

End Namespace
