'==========================================================================================
' Oracle.DataAccess.Client のスタンドイン（代替品）です。
' Oracle サーバーはこの環境では用意できないため、伝票表示と共通ライブラリが呼ぶメンバーだけを、
' Mono.Data.Sqlite を通して SQLite で実装しています。接続文字列の Data Source を SQLite の
' データベースファイルとして開き（無いファイルは作らずに接続失敗）、Oracle の SQL をそのまま受け取って
' Oracle と同じ結果になるように実行します。
'  ・NVL と DECODE は Oracle と同じ意味の SQLite 関数として登録する
'  ・X.列(+) を含む条件は X の表の LEFT JOIN の ON に移し、ほかの条件は WHERE に残す
'  ・数値の列は Oracle の NUMBER と同じく Decimal、文字の列は String で返す
'==========================================================================================
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' This class has no base type, so it is no DbConnection and cannot be disposed, unlike ODP.NET's
''' OracleConnection; it offers only Open, Close, State and ConnectionString.
''' </summary>
Public Class OracleConnection

    Friend mcnnSqlite As SqliteConnection

    Public Property ConnectionString As String = ""

    Shared Sub New()
        SqliteFunction.RegisterFunction(GetType(NVL))
        SqliteFunction.RegisterFunction(GetType(DECODE))
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            If mcnnSqlite Is Nothing Then Return ConnectionState.Closed
            Return mcnnSqlite.State
        End Get
    End Property

    ''' <summary>Data Source のファイルを開く。ファイルが無ければ例外</summary>
    Public Sub Open()
        Dim objBuilder As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
        ' Only the Data Source key is read; User Id, Password and every other key of the
        ' connection string are ignored here, while Oracle checks the credentials when it opens.
        mcnnSqlite = New SqliteConnection("Data Source=" & CStr(objBuilder("Data Source")) & ";FailIfMissing=True")
        mcnnSqlite.Open()
    End Sub

    Public Sub Close()
        If mcnnSqlite IsNot Nothing Then mcnnSqlite.Close()
    End Sub

End Class

Public Class OracleParameter
    Public Property ParameterName As String
    Public Property Value As Object

    Public Sub New(ByVal strName As String, ByVal objValue As Object)
        ParameterName = strName
        Value = objValue
    End Sub
End Class

Public Class OracleParameterCollection
    Inherits List(Of OracleParameter)

    Public Overloads Function Add(ByVal strName As String, ByVal objValue As Object) As OracleParameter
        Dim objParam As New OracleParameter(strName, objValue)
        Add(objParam)
        Return objParam
    End Function
End Class

''' <summary>
''' Only ExecuteReader exists here; ODP.NET's OracleCommand also offers ExecuteNonQuery and
''' ExecuteScalar and can be disposed.
''' </summary>
Public Class OracleCommand

    Public Property CommandText As String
    Public Property Connection As OracleConnection
    Public ReadOnly Property Parameters As New OracleParameterCollection

    ''' <summary>SQL を実行し、全行を読み込んだリーダーを返す</summary>
    Public Function ExecuteReader() As OracleDataReader
        ' ODP.NET fetches rows as the reader advances; here every row is read and the SQLite
        ' command closed before the reader is returned.
        Using cmd As SqliteCommand = Connection.mcnnSqlite.CreateCommand()
            cmd.CommandText = fncSQL_Convert(CommandText)
            For Each objParam As OracleParameter In Parameters
                ' Parameters bind by name here, with a leading colon added when absent; ODP.NET's
                ' OracleCommand binds by position unless BindByName is set to True.
                cmd.Parameters.Add(New SqliteParameter(":" & objParam.ParameterName.TrimStart(":"c), objParam.Value))
            Next
            Using rdr As SqliteDataReader = cmd.ExecuteReader()
                Return New OracleDataReader(fncTable_Load(rdr))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' SQLite は行ごとに値の型が変わるため、全行を読んでから列の型を決める。
    ''' 値が全て数値（または NULL）の列は Decimal、それ以外は String にする。
    ''' </summary>
    Private Shared Function fncTable_Load(ByVal rdr As SqliteDataReader) As DataTable
        Dim lstRow As New List(Of Object())
        Do While rdr.Read()
            Dim objValue(rdr.FieldCount - 1) As Object
            rdr.GetValues(objValue)
            lstRow.Add(objValue)
        Loop
        Dim dtb As New DataTable
        For intCol As Integer = 0 To rdr.FieldCount - 1
            Dim intWK As Integer = intCol
            Dim blnNumber As Boolean = lstRow.Exists(Function(r) Not TypeOf r(intWK) Is DBNull) AndAlso
                lstRow.TrueForAll(Function(r) TypeOf r(intWK) Is DBNull OrElse TypeOf r(intWK) Is Long OrElse
                                              TypeOf r(intWK) Is Double OrElse TypeOf r(intWK) Is Decimal)
            ' A column with no rows, or with only NULL values, becomes String here, whereas Oracle
            ' types each column from its declaration even when no value is read.
            dtb.Columns.Add(rdr.GetName(intCol), If(blnNumber, GetType(Decimal), GetType(String)))
        Next
        For Each objValue As Object() In lstRow
            dtb.Rows.Add(objValue)
        Next
        Return dtb
    End Function

    ''' <summary>Oracle の (+) 外部結合を、SQLite の LEFT JOIN に書き換える</summary>
    Friend Shared Function fncSQL_Convert(ByVal strSQL As String) As String
        ' SQL without (+) passes unchanged, so Oracle-only syntax other than NVL, DECODE and (+),
        ' such as ROWNUM or SYSDATE, fails in SQLite while Oracle runs it.
        If Not strSQL.Contains("(+)") Then Return strSQL

        Dim m As Match = Regex.Match(strSQL, "^(?<item>.*?)\sFROM\s(?<from>.*?)\sWHERE\s(?<where>.*?)(?<order>\sORDER\s+BY\s.*)?$",
                                     RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        ' WHERE の条件を AND で分ける（BETWEEN x AND y は分けない）
        Dim lstCond As New List(Of String)
        For Each strCond As String In Regex.Split(m.Groups("where").Value, "\sAND\s", RegexOptions.IgnoreCase)
            If lstCond.Count > 0 AndAlso Regex.IsMatch(lstCond(lstCond.Count - 1), "\sBETWEEN\s+\S+\s*$", RegexOptions.IgnoreCase) Then
                lstCond(lstCond.Count - 1) &= " AND " & strCond
            Else
                lstCond.Add(strCond)
            End If
        Next

        ' (+) の付いた条件は、その別名の表の ON へ
        Dim dicOn As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
        Dim lstWhere As New List(Of String)
        For Each strCond As String In lstCond
            Dim mOuter As Match = Regex.Match(strCond, "(\w+)\.\w+\s*\(\+\)")
            If mOuter.Success Then
                If Not dicOn.ContainsKey(mOuter.Groups(1).Value) Then dicOn(mOuter.Groups(1).Value) = New List(Of String)
                dicOn(mOuter.Groups(1).Value).Add(strCond.Replace("(+)", ""))
            Else
                lstWhere.Add(strCond)
            End If
        Next

        ' 内部結合の表を先に並べ、外部結合の表を LEFT JOIN で続ける
        Dim lstInner As New List(Of String)
        Dim strJoin As String = ""
        For Each strTable As String In m.Groups("from").Value.Split(","c)
            Dim strName() As String = strTable.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If dicOn.ContainsKey(strName(strName.Length - 1)) Then
                strJoin &= " LEFT JOIN " & strTable.Trim() & " ON " & String.Join(" AND ", dicOn(strName(strName.Length - 1)))
            Else
                lstInner.Add(strTable.Trim())
            End If
        Next

        Return m.Groups("item").Value & " FROM " & String.Join(" , ", lstInner) & strJoin &
               If(lstWhere.Count > 0, " WHERE " & String.Join(" AND ", lstWhere), "") & m.Groups("order").Value
    End Function

End Class

''' <summary>読み込み済みの結果（DataTable）を返すリーダー</summary>
Public Class OracleDataReader
    Inherits DbDataReader

    Private ReadOnly mrdr As DataTableReader

    Friend Sub New(ByVal dtb As DataTable)
        mrdr = dtb.CreateDataReader()
    End Sub

    Public Overrides Sub Close()
        mrdr.Close()
    End Sub

    Public Overrides Function GetSchemaTable() As DataTable
        Return mrdr.GetSchemaTable()
    End Function

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return mrdr.Depth
        End Get
    End Property

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return mrdr.FieldCount
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return mrdr.HasRows
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return mrdr.IsClosed
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return mrdr.RecordsAffected
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return mrdr(ordinal)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return mrdr(name)
        End Get
    End Property

    Public Overrides Function Read() As Boolean
        Return mrdr.Read()
    End Function

    Public Overrides Function NextResult() As Boolean
        Return mrdr.NextResult()
    End Function

    Public Overrides Function GetName(ByVal ordinal As Integer) As String
        Return mrdr.GetName(ordinal)
    End Function

    Public Overrides Function GetOrdinal(ByVal name As String) As Integer
        Return mrdr.GetOrdinal(name)
    End Function

    Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
        Return mrdr.GetFieldType(ordinal)
    End Function

    Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
        Return mrdr.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
        Return mrdr.GetValue(ordinal)
    End Function

    Public Overrides Function GetValues(ByVal values() As Object) As Integer
        Return mrdr.GetValues(values)
    End Function

    Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
        Return mrdr.IsDBNull(ordinal)
    End Function

    Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
        Return mrdr.GetBoolean(ordinal)
    End Function

    Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
        Return mrdr.GetByte(ordinal)
    End Function

    Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return mrdr.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
        Return mrdr.GetChar(ordinal)
    End Function

    Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return mrdr.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
        Return mrdr.GetDateTime(ordinal)
    End Function

    Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
        Return mrdr.GetDecimal(ordinal)
    End Function

    Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
        Return mrdr.GetDouble(ordinal)
    End Function

    Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
        Return mrdr.GetFloat(ordinal)
    End Function

    Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
        Return mrdr.GetGuid(ordinal)
    End Function

    Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
        Return mrdr.GetInt16(ordinal)
    End Function

    Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
        Return mrdr.GetInt32(ordinal)
    End Function

    Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
        Return mrdr.GetInt64(ordinal)
    End Function

    Public Overrides Function GetString(ByVal ordinal As Integer) As String
        Return mrdr.GetString(ordinal)
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return mrdr.GetEnumerator()
    End Function

End Class

''' <summary>NVL(値, 代替)：値が NULL なら代替を返す</summary>
<SqliteFunction(Name:="NVL", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class NVL
    Inherits SqliteFunction

    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return If(TypeOf args(0) Is DBNull, args(1), args(0))
    End Function
End Class

''' <summary>DECODE(式, 検索1, 結果1, …[, 既定])：Oracle と同じく NULL 同士も一致とみなす</summary>
<SqliteFunction(Name:="DECODE", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Friend Class DECODE
    Inherits SqliteFunction

    Public Overrides Function Invoke(ByVal args() As Object) As Object
        For intArg As Integer = 1 To args.Length - 2 Step 2
            If fncSame(args(0), args(intArg)) Then Return args(intArg + 1)
        Next
        Return If(args.Length Mod 2 = 0, args(args.Length - 1), DBNull.Value)
    End Function

    Private Shared Function fncSame(ByVal objA As Object, ByVal objB As Object) As Boolean
        If TypeOf objA Is DBNull OrElse TypeOf objB Is DBNull Then Return TypeOf objA Is DBNull AndAlso TypeOf objB Is DBNull
        If TypeOf objA Is String OrElse TypeOf objB Is String Then Return objA.ToString() = objB.ToString()
        Return Convert.ToDecimal(objA) = Convert.ToDecimal(objB)
    End Function
End Class
