' Stand-in for the Jet OLE DB provider (System.Data.OleDb) on SQLite, compiled into both programs.
' Mono's System.Data.OleDb throws NotImplementedException, so this file declares the classes and
' members the programs call, and hands the work on to Mono.Data.Sqlite; the .mdb files are SQLite
' databases. The Jet SQL the programs send is turned into SQLite SQL by JetSql (JetSql.vb).
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        BigInt = 20
        [Boolean] = 11
        [Date] = 7
        [Integer] = 3
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Db As SqliteConnection
        ' Saved queries of the open file: name -> {parameter list, SQLite text}.
        Friend Queries As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetAdd))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>
        ''' Like Jet: the last Data Source wins, Provider and password are ignored, |DataDirectory|
        ''' is the application folder, and a relative name is taken from the working folder.
        ''' </summary>
        Friend Function FilePath() As String
            Dim src As String = ""
            For Each part As String In If(ConnectionString, "").Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i > 0 AndAlso part.Substring(0, i).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then src = part.Substring(i + 1).Trim
            Next
            Dim dir As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            src = src.Replace("|DataDirectory|", dir.TrimEnd("/"c, "\"c)).Replace("\"c, Path.DirectorySeparatorChar)
            Return Path.GetFullPath(src)
        End Function

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = FilePath()
            If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & file & "'.")
            Dim conn As New SqliteConnection("Data Source=" & file)
            conn.Open()
            Queries.Clear()
            Using c As New SqliteCommand("SELECT 名前, パラメータ, SQL FROM Z_保存クエリ", conn), r As SqliteDataReader = c.ExecuteReader
                While r.Read
                    Queries(r.GetString(0)) = {r.GetString(1), r.GetString(2)}
                End While
            End Using
            Db = conn
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Size As Integer
        Public Property Value As Object
        Friend Typed As Boolean

        ''' <summary>The value as Jet stores it: converted to the parameter's type, Booleans -1/0.</summary>
        Friend Function JetValue() As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return DBNull.Value
            If Not Typed Then Return If(TypeOf Value Is Boolean, CInt(Value), Value)
            Select Case OleDbType
                Case OleDbType.Integer : Return CInt(Value)
                Case OleDbType.BigInt : Return CLng(Value)
                Case OleDbType.Boolean : Return CInt(CBool(Value))
                Case OleDbType.Date : Return CDate(Value)
                Case Else : Return CStr(Value)
            End Select
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType, Optional ByVal size As Integer = 0) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .OleDbType = type, .Size = size, .Typed = True}
            Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .Value = value}
            Add(p)
            Return p
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return Find(Function(p) String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for CommandText, its parameters bound by position as Jet binds them:
        ''' the saved queries' own parameters first, then the statement's markers in text order.
        ''' </summary>
        Friend Function Prepare() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim jet As New JetSql(Connection.Queries)
            Dim c As New SqliteCommand(jet.Translate(CommandText), Connection.Db)
            If Parameters.Count < jet.Slots.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            For i As Integer = 0 To jet.Slots.Count - 1
                c.Parameters.AddWithValue("@p" & i, Parameters(i).JetValue)
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Prepare()
                Return c.ExecuteNonQuery
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As SqliteCommand = Prepare()
                Return c.ExecuteScalar
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        ' Result columns that Jet keeps as Yes/No even where SQLite loses the declared type (UNION).
        Private Shared ReadOnly YesNo As String() = {"期初", "期末", "非表示", "入力可否", "補助科目有無", "集計可否"}
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>Opens and closes a closed connection; an open one stays open.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim cn As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = cn.State = ConnectionState.Closed
            If wasClosed Then cn.Open()
            Try
                Using c As SqliteCommand = SelectCommand.Prepare(), da As New SqliteDataAdapter(c)
                    If dataTable.Columns.Count > 0 Then Return da.Fill(dataTable)
                    ' A new table gets each column typed by its values, as Jet types them.
                    Dim tmp As New DataTable
                    da.Fill(tmp)
                    For Each col As DataColumn In tmp.Columns
                        Dim type As Type = col.DataType
                        If type Is GetType(Object) Then
                            Dim v As DataRow = tmp.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Not r.IsNull(col))
                            If v IsNot Nothing Then type = v(col).GetType
                        End If
                        If type Is GetType(Long) AndAlso YesNo.Contains(col.ColumnName) Then type = GetType(Boolean)
                        dataTable.Columns.Add(col.ColumnName, type)
                    Next
                    ' Rows come in unchanged, as Fill leaves them (their loaded values are the Original ones).
                    For Each r As DataRow In tmp.Rows
                        dataTable.Rows.Add(r.ItemArray).AcceptChanges()
                    Next
                    Return tmp.Rows.Count
                End Using
            Finally
                If wasClosed Then cn.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Jet's +: two texts are joined, anything else is added as numbers; Null gives Null.</summary>
    <SqliteFunction(Name:="jet_add", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetAdd
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            If TypeOf args(0) Is String AndAlso TypeOf args(1) Is String Then Return CStr(args(0)) & CStr(args(1))
            Dim x As Double = CDbl(args(0)) + CDbl(args(1))
            Return If(x = Math.Floor(x), CObj(CLng(x)), x)
        End Function
    End Class

End Namespace
