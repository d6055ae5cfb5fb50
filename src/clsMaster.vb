Option Strict On
Option Explicit On

Imports Oracle.DataAccess.Client

'==========================================================================================
'   マスター取得クラス群 clsTENPO / clsTANTO / clsSIIRE / clsBUMON / clsSNAME / clsKMF / clsSYSTM
'   フォームから共通ライブラリの接続（mcnnMate）と共通ライブラリ（mobjcommDB）を受け取って使う
'==========================================================================================
Namespace Global.clsCommDB

    ''' <summary>
    ''' マスター取得クラス共通部
    ''' </summary>
    Public MustInherit Class mclsMASTER
        ''' <summary>
        ''' Both fields must be set by the caller before any query runs: the connection to execute
        ''' on, and the library used to log failures.
        ''' </summary>
        Public mcnnMate As OracleConnection         'データベース接続
        Public mobjcommDB As mclsCommDB             '共通ライブラリ

        ''' <summary>
        ''' パラメータ付きSQLの結果を dtbDATA に読み込む（objPARAM は 名前, 値 の並び）
        ''' </summary>
        Protected Function fncSQL_Get(ByVal dtbDATA As DataTable, ByVal strSQL As String, ByVal ParamArray objPARAM() As Object) As Boolean
            ' The ParamArray is passed on as an array, so the name/value pairs reach the shared
            ' helper unchanged.
            Return mclsCommDB.fncSQL_DataTable_Get(mcnnMate, mobjcommDB, dtbDATA, strSQL, objPARAM)
        End Function
    End Class

    ''' <summary>
    ''' コード（CD）と名称（NM）を持つマスターの共通部（店舗・担当者・仕入先・部門）
    ''' </summary>
    Public MustInherit Class mclsINDEX
        Inherits mclsMASTER
        ''' <summary>
        ''' Must be set before fncSQL_DataTable_Index_Get, because it is the only bound parameter of
        ''' the query.
        ''' </summary>
        Public mintKAISYA As Integer                '会社
        ''' <summary>
        ''' Fixed by each subclass constructor and joined into the SQL text, because a table name
        ''' cannot be a bind parameter.
        ''' </summary>
        Private ReadOnly mstrTABLE As String        'マスターの表名

        ''' <summary>
        ''' Protected, so only a subclass decides which table is queried.
        ''' </summary>
        Protected Sub New(ByVal strTABLE As String)
            mstrTABLE = strTABLE
        End Sub

        ''' <summary>会社のマスター（CD, NM）を dtbINDEX に読み込む</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtbINDEX As DataTable) As Boolean
            ' For mclsTENPO this runs SELECT CD, NM FROM TENPO WHERE KAISYA = :KAISYA ORDER BY CD.
            ' The caller's table must already have CD and NM columns.
            Return fncSQL_Get(dtbINDEX, "SELECT CD, NM FROM " & mstrTABLE & " WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKAISYA)
        End Function
    End Class

End Namespace

Namespace Global.clsTENPO
    ''' <summary>店舗マスター</summary>
    Public Class mclsTENPO
        Inherits clsCommDB.mclsINDEX
        Public Sub New()
            ' Each of these subclasses only supplies its table name. All query logic is in
            ' mclsINDEX.
            MyBase.New("TENPO")
        End Sub
    End Class
End Namespace

Namespace Global.clsTANTO
    ''' <summary>担当者マスター</summary>
    Public Class mclsTANTO
        Inherits clsCommDB.mclsINDEX
        Public Sub New()
            MyBase.New("TANTO")
        End Sub
    End Class
End Namespace

Namespace Global.clsSIIRE
    ''' <summary>仕入先マスター</summary>
    Public Class mclsSIIRE
        Inherits clsCommDB.mclsINDEX
        Public Sub New()
            MyBase.New("SIIRE")
        End Sub
    End Class
End Namespace

Namespace Global.clsBUMON
    ''' <summary>部門マスター</summary>
    Public Class mclsBUMON
        Inherits clsCommDB.mclsINDEX
        Public Sub New()
            MyBase.New("BUMON")
        End Sub
    End Class
End Namespace

Namespace Global.clsSNAME
    ''' <summary>Ｓ名称（その他名称）の検索キーと値</summary>
    Public Structure udtSNAME
        ''' <summary>
        ''' mintKAISYA, mintMAIN and mlngSUB are the lookup key filled by the caller. mdecVALUE1 is
        ''' the result.
        ''' </summary>
        Public mintKAISYA As Integer
        Public mintMAIN As Integer
        Public mlngSUB As Long
        Public mdecVALUE1 As Decimal
    End Structure

    ''' <summary>Ｓ名称マスター</summary>
    Public Class mclsSNAME
        Inherits clsCommDB.mclsMASTER
        Public mintKAISYA As Integer
        ''' <summary>
        ''' A one-element array; fncその他名_get reads and writes only element 0.
        ''' </summary>
        Public mudtSNAME(0) As udtSNAME

        ''' <summary>会社のＳ名称（MAIN, SUB, NM）を dtbINDEX に読み込む</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtbINDEX As DataTable) As Boolean
            Return fncSQL_Get(dtbINDEX, "SELECT MAIN, SUB, NM FROM SNAME WHERE KAISYA = :KAISYA ORDER BY MAIN, SUB", "KAISYA", mintKAISYA)
        End Function

        ''' <summary>mudtSNAME(0) の 会社・MAIN・SUB の行を探し、mdecVALUE1 に値１を入れる。見つかれば True</summary>
        Public Function fncその他名_get() As Boolean
            Dim dtbSNAME As New DataTable
            ' With on an array element of a structure works on the stored element itself, so
            ' assigning .mdecVALUE1 updates mudtSNAME(0).
            With mudtSNAME(0)
                ' NVL makes a NULL VALUE1 read as 0, so a found row always yields a number.
                If fncSQL_Get(dtbSNAME, "SELECT NVL(VALUE1, 0) AS VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                              "KAISYA", .mintKAISYA, "MAIN", .mintMAIN, "SUB", .mlngSUB) = False OrElse dtbSNAME.Rows.Count = 0 Then
                    ' When nothing is found, mdecVALUE1 keeps whatever value it had before.
                    Return False
                End If
                .mdecVALUE1 = CDec(dtbSNAME.Rows(0)("VALUE1"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace Global.clsKMF
    ''' <summary>顧客マスター</summary>
    Public Class mclsKMF
        Inherits clsCommDB.mclsMASTER
        Public mintKaisya As Integer
        Public mlngCd As Long
        Public mstrKmf_Name As String

        ''' <summary>会社・顧客コードの名称を mstrKmf_Name に入れる（無ければ空白）。見つかれば True</summary>
        Public Function fncKmf_Check() As Boolean
            Dim dtbKMF As New DataTable
            ' Cleared before the query, so a failed or empty lookup leaves "" rather than the
            ' previous customer's name.
            mstrKmf_Name = ""
            If fncSQL_Get(dtbKMF, "SELECT NM FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD", "KAISYA", mintKaisya, "CCD", mlngCd) = False _
                OrElse dtbKMF.Rows.Count = 0 Then
                Return False
            End If
            mstrKmf_Name = CStr(dtbKMF.Rows(0)("NM"))
            Return True
        End Function
    End Class
End Namespace

Namespace Global.clsSYSTM
    ''' <summary>システムマスター（この画面では接続と共通ライブラリを受け取るだけ）</summary>
    Public Class mclsSYSTM
        Inherits clsCommDB.mclsMASTER
    End Class
End Namespace
