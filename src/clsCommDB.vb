Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

'==========================================================================================
'   共通ライブラリ clsCommDB
'   共通設定ファイル（INI\共通初期設定.XML）の読み書き、データベース接続、システム日付、
'   メッセージ取得、エラーログ出力
'==========================================================================================
Namespace Global.clsCommDB

    ''' <summary>
    ''' 共通設定ファイルの内容（全項目文字列）
    ''' </summary>
    Public Class XmlData初期設定
        ''' <summary>
        ''' XmlSerializer maps each public field to an element of the same name. A field missing
        ''' from the file stays Nothing after Deserialize.
        ''' </summary>
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml名称 As String
        Public Xml端末 As String
        Public Xml端末名称 As String
        Public Xml担当者 As String
        Public Xml複数起動 As String
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As String
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As String
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As String
        Public Xml担当Level As String
        Public XmlメンテMode As String
        Public Xml実行チェック As String
        Public XmlSuperPassWord As String
        Public XmlPrintNo As String
        Public Xml検索 As String
        Public Xml処理店舗 As String
    End Class

    ''' <summary>
    ''' Expected order: set mstrPATH, call pfc共通開始, and only then pfcDBOpen, because the connection
    ''' string comes from the loaded settings. psb共通終了 writes the same settings object back to the
    ''' same file.
    ''' </summary>
    Public Class mclsCommDB

#Region "フィールド"

        ''' <summary>
        ''' Joined directly to "\INI\..." with no separator check, so a value like "C:\APP" gives
        ''' "C:\APP\INI\共通初期設定.XML".
        ''' </summary>
        Public mstrPATH As String                       '実行時のフルパス
        Public mcnnMate As New OracleConnection         'データベース接続
        Public Xml初期設定 As New XmlData初期設定       '共通設定
        Public mintSYSDATE As Integer                   'システム日付 (yyyymmdd)
        Public mintSYSDATE_Time As Integer              'システム時刻 (hhmmss)
        Public mstrMsg_1 As String                      'メッセージ１
        Public mstrMsg_2 As String                      'メッセージ２

        Private Const mstrXML_FILE As String = "\INI\共通初期設定.XML"
        Private ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        ''' <summary>
        ''' Built once and reused by both the load and the save, so both use the same element
        ''' layout.
        ''' </summary>
        Private ReadOnly serializer As New XmlSerializer(GetType(XmlData初期設定))

#End Region

#Region "メソッド"

        ''' <summary>
        ''' 共通設定ファイルを読み込む。読めなければ False
        ''' </summary>
        Public Function pfc共通開始(ByVal objFORM As Object) As Boolean
            Try
                Using sr As New System.IO.StreamReader(mstrPATH & mstrXML_FILE, Shift_JIS)
                    ' The whole settings object is replaced. If reading or deserializing throws,
                    ' the assignment never happens and the previous object stays.
                    Xml初期設定 = CType(serializer.Deserialize(sr), XmlData初期設定)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' 共通設定ファイルに書き戻す
        ''' </summary>
        Public Sub psb共通終了()
            ' Overwrites the file (append False). Exceptions are not caught here and reach the
            ' caller.
            Using sw As New System.IO.StreamWriter(mstrPATH & mstrXML_FILE, False, Shift_JIS)
                serializer.Serialize(sw, Xml初期設定)
            End Using
        End Sub

        ''' <summary>
        ''' Xmlオラクル の接続文字列でデータベースを開く。開けなければ False
        ''' </summary>
        Public Function pfcDBOpen() As Boolean
            Try
                ' Failures are swallowed without a log entry, unlike SQL failures, which go
                ' through psbログ出力ERR.
                mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' システム日付・時刻を取得する
        ''' </summary>
        Public Sub pfcGetSysdate()
            ' Now is read once so the date and the time come from the same instant and cannot fall
            ' on either side of midnight.
            Dim dtmNow As Date = Now
            mintSYSDATE = CInt(Format(dtmNow, "yyyyMMdd"))
            ' Leading zeros are lost in the Integer, so 09:05:03 becomes 90503.
            mintSYSDATE_Time = CInt(Format(dtmNow, "HHmmss"))
        End Sub

        ''' <summary>
        ''' メッセージ番号 intMSG1, intMSG2 の文言を MESSAGE 表から mstrMsg_1, mstrMsg_2 に取得する
        ''' </summary>
        Public Sub FncGET_MSG(ByVal intMSG1 As Integer, ByVal intMSG2 As Integer)
            ' Each number is a separate query, and a number with no row yields "".
            mstrMsg_1 = fncMSG_Get(intMSG1)
            mstrMsg_2 = fncMSG_Get(intMSG2)
        End Sub

        Private Function fncMSG_Get(ByVal intMSG As Integer) As String
            Dim dtbMSG As New DataTable
            ' A failed query is already logged inside fncSQL_DataTable_Get. Here it only turns
            ' into an empty message.
            If fncSQL_DataTable_Get(mcnnMate, Me, dtbMSG, "SELECT MSG FROM MESSAGE WHERE MSGNO = :MSGNO", "MSGNO", intMSG) = False _
                OrElse dtbMSG.Rows.Count = 0 Then
                Return ""
            End If
            ' If several rows share the number, only the first is used.
            Return CStr(dtbMSG.Rows(0)("MSG"))
        End Function

        ''' <summary>
        ''' エラーになったSQLを、プログラムIDと日時を付けて XmlLOG_PATH のログファイルに追記する
        ''' </summary>
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal objEX As Exception)
            Dim strDir As String = System.IO.Path.Combine(mstrPATH, Xml初期設定.XmlLOG_PATH)
            ' Does nothing when the folder already exists, so every call is allowed.
            System.IO.Directory.CreateDirectory(strDir)
            ' Every program appends to the same ERR.LOG in the log folder.
            Using sw As New System.IO.StreamWriter(System.IO.Path.Combine(strDir, "ERR.LOG"), True, Shift_JIS)
                sw.WriteLine(Format(Now, "yyyy/MM/dd HH:mm:ss") & " " & strPGMID & " " & strSQL)
                ' With objEX Nothing, only the timestamp, program ID and SQL line is written.
                If objEX IsNot Nothing Then sw.WriteLine(objEX.Message)
            End Using
        End Sub

        ''' <summary>
        ''' パラメータ付きSQLの結果を dtbDATA に読み込む（objPARAM は 名前, 値 の並び）。
        ''' 失敗したときはログに出力して False
        ''' </summary>
        Friend Shared Function fncSQL_DataTable_Get(ByVal cnnMate As OracleConnection, ByVal objCommDB As mclsCommDB, ByVal dtbDATA As DataTable,
                                                    ByVal strSQL As String, ByVal ParamArray objPARAM() As Object) As Boolean
            Dim rdr As OracleDataReader = Nothing
            Try
                Dim cmd As New OracleCommand With {.Connection = cnnMate, .CommandText = strSQL}
                ' Reads objPARAM as name/value pairs, so ("KAISYA", 1, "CCD", 5) adds two
                ' parameters. An odd count makes intWK + 1 run past the end; that exception is
                ' caught, logged, and the result is False.
                For intWK As Integer = 0 To objPARAM.Length - 1 Step 2
                    cmd.Parameters.Add(CStr(objPARAM(intWK)), objPARAM(intWK + 1))
                Next
                rdr = cmd.ExecuteReader()
                ' Load adds to rows already in dtbDATA. Where the table has a primary key,
                ' OverwriteChanges replaces rows with the same key instead of duplicating them.
                dtbDATA.Load(rdr, LoadOption.OverwriteChanges)
                Return True
            Catch ex As Exception
                ' Every failure is logged under the fixed ID "clsCommDB", whichever program issued
                ' the SQL.
                objCommDB.psbログ出力ERR("clsCommDB", strSQL, ex)
                Return False
            Finally
                ' Runs on success and failure alike, so an opened reader never stays open.
                If rdr IsNot Nothing Then rdr.Close()
            End Try
        End Function

#End Region

    End Class

End Namespace
