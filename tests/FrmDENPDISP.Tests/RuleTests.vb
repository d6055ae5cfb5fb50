Imports System.IO

'==========================================================================================
'   ジョブが共通に頼る規則のテスト（エラー行、店舗0の商品名、画面の使用切替、明細なし、
'   接続できないとき、SQLエラーはログに残して閉じる）
'==========================================================================================
Public Class RuleTests

    <Fact>
    Public Sub エラー行だけオレンジ()
        ' Appends one extra sales row to JobTests.C_URIAGE; the test expects grid row 3 to be
        ' flagged with エラー and orange JAN and SUB2 cells, while row 2 keeps an empty D1 and a
        ' non-orange JAN.
        subDB_Make(JobTests.C_URIAGE & "INSERT INTO URTZM (KAISYA,S_DATE,TENPO,KUBN,REGNO,DENP,GYO,BGYO,JAN,KOSU,DELDATE) VALUES " &
                   "(1,20240401,3,1,1,1001,4,0,777,1,99999999);")
        ' The arguments follow fncRun's order: slip No 34, kubn 1, company 1, date 20240401, store
        ' 3, supplier 0, SEQ 0, register 1, customer 0, slip number 1001.
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        Assert.Equal("エラー", d("MrsDENP(3,D1)"))
        Assert.Equal("Orange", d("MrsDENP(3,JAN).Back"))
        Assert.Equal("Orange", d("MrsDENP(3,SUB2).Back"))
        Assert.Equal("", d("MrsDENP(2,D1)"))
        Assert.NotEqual("Orange", d("MrsDENP(2,JAN).Back"))
    End Sub

    <Fact>
    Public Sub 店舗ロックで商品名は店舗0から()
        ' With this added SNAME row, row 0's JANNM must come from the SYOHN row with 0 in its
        ' store column in C_MASTER rather than the store 3 row.
        subDB_Make(JobTests.C_URIAGE & "INSERT INTO SNAME VALUES (1,999,40,'',1);")
        Dim d = fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        Assert.Equal("りんごジュース本部", d("MrsDENP(0,JANNM)"))
    End Sub

    <Fact>
    Public Sub レイアウトが空の画面は表示しない()
        subDB_Make("")
        ' subDB_Make deleted the layout file, so this run has to write it again before
        ' subFile_Replace can read it and blank its elements.
        fncRun("34 1 1 20240401 3 0 0 1 0 1001")
        subFile_Replace(mstrLAYOUT, "XmlEL_151", "")
        subFile_Replace(mstrLAYOUT, "XmlEL_81", "")
        subFile_Replace(mstrLAYOUT, "XmlEL_87", "")
        Dim d = fncRun("151 0 1 20240407 3 0 61 0 0 0")
        Assert.Equal("経費伝票は表示できません。", d("MSG"))
        Assert.False(d.ContainsKey("lblTITLE"))
        d = fncRun("81 11 1 20240408 3 0 71 0 0 0")
        Assert.Equal("商品組替伝票は表示できません。", d("MSG"))
        ' Screen 87 is expected to close without a message or a title, unlike 151 and 81.
        d = fncRun("87 1 1 20240409 3 0 81 0 0 0")
        Assert.False(d.ContainsKey("MSG"))
        Assert.False(d.ContainsKey("lblTITLE"))
        Assert.Equal("True", d("CLOSED"))
    End Sub

    <Fact>
    Public Sub 明細が無ければ知らせて閉じる()
        subDB_Make("")
        Dim d = fncRun("33 1 1 20240401 3 700 0 0 0 5001")
        Assert.Equal("対象データは見つかりませんでした", d("MSG"))
        Assert.False(d.ContainsKey("lblTITLE"))
        Assert.Equal("True", d("CLOSED"))
    End Sub

    <Fact>
    Public Sub 接続できなければ知らせて閉じる()
        Dim strDB As String = Path.Combine(Path.GetTempPath(), "denp_none.db")
        File.Delete(strDB)
        ' Because a path is passed, no database is created, and the INI points at a file that does
        ' not exist.
        subDB_Make("", strDB)
        Dim d = fncRun("33 1 1 20240401 3 700 0 0 0 5001")
        Assert.Equal("データベースに接続できませんでした。強制終了いたします。", d("MSG"))
        Assert.Equal("True", d("CLOSED"))
        ' The failed connection must not have created the database file.
        Assert.False(File.Exists(strDB))
    End Sub

    <Fact>
    Public Sub 検索エラーはログに残して閉じる()
        ' Dropping HACYU after the schema is built makes the slip query fail at run time.
        subDB_Make("DROP TABLE HACYU;")
        Dim strLOG As String = Path.Combine(mstrDIR, "LOG", "ERR.LOG")
        ' Clearing the old log ensures the assertions only see text written by this run.
        File.Delete(strLOG)
        Dim d = fncRun("33 1 1 20240401 3 700 0 0 0 5001")
        Assert.False(d.ContainsKey("lblTITLE"))
        Dim strTEXT As String = File.ReadAllText(strLOG, Shift_JIS)
        Assert.Contains("FrmDENP_DISP", strTEXT)
        Assert.Contains("FROM  HACYU A", strTEXT)
    End Sub

End Class
