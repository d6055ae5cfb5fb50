Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'==========================================================================================
'   テストの実行側
'   伝票表示は Application.StartupPath\INI の設定を読むが、テストホストの StartupPath は SDK の
'   フォルダーになる。そのため各テストはこのテスト用 exe を別プロセス（mono）で起動し、その中で
'   起動処理と同じように mFrmDENP_DISP を開く。表示が終わったら画面の内容を「名前=値」の行で
'   標準出力に書き出し、テストはそれを調べる。
'==========================================================================================
Module SlipRunner

    ''' <summary>
    ''' The child process is started from this same folder, so both processes resolve the INI files
    ''' to the same paths.
    ''' </summary>
    Public ReadOnly mstrDIR As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly mstrINI As String = Path.Combine(mstrDIR, "INI", "共通初期設定.XML")
    Public ReadOnly mstrLAYOUT As String = Path.Combine(mstrDIR, "INI", "DENP_DISP_伝票表示.XML")
    ''' <summary>
    ''' The INI XML files and the error log are read and written in this encoding.
    ''' </summary>
    Public ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")

    ''' <summary>マスター（店舗・担当・仕入先・部門・顧客・商品・Ｓ名称）</summary>
    Public Const C_MASTER As String =
        "INSERT INTO TENPO VALUES (1,3,'渋谷店'),(1,5,'新宿店'),(1,7,'池袋店');" &
        "INSERT INTO TANTO VALUES (1,42,'山田太郎');" &
        "INSERT INTO SIIRE VALUES (1,700,'東京食品');" &
        "INSERT INTO BUMON VALUES (1,10,'食品'),(1,20,'雑貨');" &
        "INSERT INTO KMF VALUES (1,9001,'佐藤商店'),(1,9002,'鈴木配送');" &
        "INSERT INTO SYOHN VALUES (1,3,4901234567890,'りんごジュース',20240101),(1,0,4901234567890,'りんごジュース本部',20240101);" &
        "INSERT INTO SNAME VALUES (1,7,1,'現金',0),(1,7,2,'クレジット',0),(1,1,5,'VISA',0),(1,2,1,'現金入金',0)," &
        "(1,4,21,'買掛支払',0),(1,9,2,'廃棄',0),(1,10,3,'戻入',0),(1,51,8,'消耗品費',0);"

#Region "テスト側"

    ''' <summary>スキーマとマスターと strROWS の行でデータベースを作り、共通設定をそこに向ける</summary>
    Public Sub subDB_Make(ByVal strROWS As String, Optional ByVal strDB As String = Nothing)
        ' A database is only built when no path is given; a given path is used as is, so a test
        ' can point the INI at a missing file.
        If strDB Is Nothing Then
            strDB = Path.Combine(Path.GetTempPath(), "denp_test.db")
            File.Delete(strDB)
            SqliteConnection.CreateFile(strDB)
            Using cnn As New SqliteConnection("Data Source=" & strDB)
                cnn.Open()
                Using cmd As SqliteCommand = cnn.CreateCommand()
                    ' Schema, master rows and the test's rows run as one batch, so a bad statement
                    ' in strROWS makes setup throw here.
                    cmd.CommandText = File.ReadAllText(Path.Combine(mstrDIR, "schema.sql")) & C_MASTER & strROWS
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        subFile_Replace(mstrINI, "Xmlオラクル", "Data Source=" & strDB)
        subFile_Replace(mstrINI, "Xml担当者", "1")
        ' The layout file is removed on every setup so edits made by an earlier test do not carry
        ' over.
        File.Delete(mstrLAYOUT)
    End Sub

    ''' <summary>Shift_JIS の XML ファイルの要素 strTAG の値を置き換える</summary>
    Public Sub subFile_Replace(ByVal strFILE As String, ByVal strTAG As String, ByVal strVALUE As String)
        Dim strXML As String = File.ReadAllText(strFILE, Shift_JIS)
        ' Matches either an empty self-closing element or an open/close pair. The pair is matched
        ' non-greedily, on one line only. For example, with strVALUE empty,
        ' <XmlEL_81>abc</XmlEL_81> becomes <XmlEL_81></XmlEL_81>.
        strXML = Text.RegularExpressions.Regex.Replace(strXML, "<" & strTAG & "\s*/>|<" & strTAG & ">.*?</" & strTAG & ">",
                                                        "<" & strTAG & ">" & strVALUE & "</" & strTAG & ">")
        File.WriteAllText(strFILE, strXML, Shift_JIS)
    End Sub

    ''' <summary>
    ''' 起動処理と同じ引数（伝票No 区分 会社 処理日付 店舗 仕入先 SEQ レジNo 顧客 伝票番号）で画面を開き、
    ''' 表示後に strPRESS のファンクションキー（空白区切り）を順に押して、書き出された内容を返す
    ''' </summary>
    Public Function fncRun(ByVal strKEYS As String, Optional ByVal strPRESS As String = "") As Dictionary(Of String, String)
        ' Runs this same test assembly under mono as a separate process, passing the
        ' space-separated keys on as its command-line arguments.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(mstrDIR, "FrmDENPDISP.Tests.exe") & """ " & strKEYS) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Encoding.UTF8}
        ' MONO_IOMAP=all lets Mono resolve paths regardless of case and backslashes.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        ' Key presses go through the environment; an empty value means no keys are pressed.
        psi.EnvironmentVariables("TEST_PRESS") = strPRESS
        Dim dic As New Dictionary(Of String, String)
        Using prc As Process = Process.Start(psi)
            ' Output is read to the end before waiting, so the child cannot block on a full output
            ' pipe.
            Dim strOUT As String = prc.StandardOutput.ReadToEnd()
            Assert.True(prc.WaitForExit(60000), "画面が閉じませんでした")
            ' Only lines with '=' after at least one character are kept, split at the first '='. A
            ' repeated name keeps its last value.
            For Each strLINE As String In strOUT.Split(ControlChars.Lf)
                Dim intEQ As Integer = strLINE.IndexOf("="c)
                If intEQ > 0 Then dic(strLINE.Substring(0, intEQ)) = strLINE.Substring(intEQ + 1)
            Next
        End Using
        Return dic
    End Function

#End Region

#Region "画面側（子プロセス）"

    Private mfrmMAIN As mFrmDENP_DISP
    ''' <summary>
    ''' Function key numbers from TEST_PRESS, consumed in order by subAfter_Shown.
    ''' </summary>
    Private mlstPRESS As New Queue(Of Integer)

    Public Sub Main(ByVal strARGS() As String)
        ' UTF-8 without a BOM matches the parent's decoding and keeps a BOM from sticking to the
        ' first name.
        Console.OutputEncoding = New UTF8Encoding(False)
        mfrmMAIN = New mFrmDENP_DISP
        ' The order matches the command-line order; missing trailing arguments leave those members
        ' unset.
        Dim strKEY() As String = {"gintInDenpNo", "gintInKubn", "gintInKaisya", "gintInSdate", "gintInTenpo",
                                  "gintInSiire", "gintInSEQ", "gintInREGNO", "glngInKYAKU", "gintInDenp"}
        For intWK As Integer = 0 To strARGS.Length - 1
            ' CallByName with CallType.Let assigns each argument string to the member of that
            ' name.
            CallByName(mfrmMAIN, strKEY(intWK), CallType.Let, strARGS(intWK))
        Next
        For Each strKEYNO As String In Environment.GetEnvironmentVariable("TEST_PRESS").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            mlstPRESS.Enqueue(CInt(strKEYNO))
        Next
        ' A Windows Forms timer ticks on the UI thread, so it also runs while a modal message box
        ' or detail form is open.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, AddressOf subTimer_Tick
        tmr.Start()
        AddHandler mfrmMAIN.Shown, Sub() subAfter_Shown()
        ' Returns once the main form closes, including when it closes itself before being shown;
        ' only then is CLOSED written.
        Application.Run(mfrmMAIN)
        Console.WriteLine("CLOSED=True")
    End Sub

    ''' <summary>画面の表示が終わったら内容を書き出し、指定のキーを押す（最後に閉じる）</summary>
    Private Sub subAfter_Shown()
        ' The screen is dumped once, before any keys are pressed.
        subForm_Dump("", mfrmMAIN)
        ' Stops pressing once a key has closed the form.
        Do While mlstPRESS.Count > 0 AndAlso Not mfrmMAIN.IsDisposed
            Dim intKEY As Integer = mlstPRESS.Dequeue()
            CType(mfrmMAIN.Controls.Find("CntFP", True)(0), cntFkeyPanel86.cntFkeyPanel86).cntFkey_Down_Chk(intKEY)
            ' Each AFTERn line records whether the form is still visible after key n.
            Console.WriteLine("AFTER" & intKEY & "=" & (Not mfrmMAIN.IsDisposed AndAlso mfrmMAIN.Visible))
        Loop
        ' Closing the main form ends Application.Run in Main.
        If Not mfrmMAIN.IsDisposed Then mfrmMAIN.Close()
    End Sub

    ''' <summary>メッセージボックスは文言を書き出して閉じる。取引明細は内容を書き出して F1 で戻る</summary>
    Private Sub subTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' OpenForms is copied first because closing a form inside the loop changes that
        ' collection.
        For Each frm As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            ' The detail form is only handled once its title has text, so its content is dumped
            ' under the "T." prefix.
            If TypeOf frm Is FrmDENP_DISP.mFrmTENDER_Disp AndAlso frm.Controls.Find("lblTITLE", True)(0).Text <> "" Then
                subForm_Dump("T.", frm)
                CType(frm.Controls.Find("CntFP", True)(0), cntFkeyPanel86.cntFkeyPanel86).cntFkey_Down_Chk(1)
            ElseIf frm.GetType().Name = "MessageBoxForm" Then
                ' Mono の MessageBox は文言を msgbox_text に持つ
                Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' Falls back to the window caption when the field is not found.
                Console.WriteLine("MSG=" & CStr(If(fld Is Nothing, frm.Text, fld.GetValue(frm))))
                frm.Close()
            End If
        Next
    End Sub

    ''' <summary>名前付きコントロールの文字と非表示、グリッドの見出し・セル・背景色、キーの使用可否を書き出す</summary>
    Private Sub subForm_Dump(ByVal strPRE As String, ByVal ctlPARENT As Control)
        For Each ctl As Control In ctlPARENT.Controls
            ' Skipping an unnamed control also skips all of its children.
            If ctl.Name = "" Then Continue For
            ' CRLF becomes a space so each value stays on one line for the parser in fncRun.
            Console.WriteLine(strPRE & ctl.Name & "=" & ctl.Text.Replace(vbCrLf, " "))
            ' Only hidden controls get a line, so a missing .Visible entry means the control is
            ' visible.
            If Not ctl.Visible Then Console.WriteLine(strPRE & ctl.Name & ".Visible=False")
            If TypeOf ctl Is GrapeCity.Win.MultiRow.GcMultiRow Then
                Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = CType(ctl, GrapeCity.Win.MultiRow.GcMultiRow)
                ' Headers are taken from the first column header section only.
                For intCOL As Integer = 0 To grd.ColumnHeaders(0).Cells.Count - 1
                    Console.WriteLine(strPRE & ctl.Name & ".Head(" & intCOL & ")=" & CStr(grd.ColumnHeaders(0).Cells(intCOL).Value))
                Next
                Console.WriteLine(strPRE & ctl.Name & ".RowCount=" & grd.RowCount)
                For intROW As Integer = 0 To grd.RowCount - 1
                    For Each objCell As GrapeCity.Win.MultiRow.Cell In grd.Rows(intROW).Cells
                        ' Cell keys take the form grid(row,cellName), as in MrsDENP(3,JAN); the
                        ' .Back line holds the color name, such as Orange.
                        Console.WriteLine(strPRE & ctl.Name & "(" & intROW & "," & objCell.Name & ")=" & CStr(objCell.Value))
                        Console.WriteLine(strPRE & ctl.Name & "(" & intROW & "," & objCell.Name & ").Back=" & objCell.Style.BackColor.Name)
                    Next
                Next
            ElseIf TypeOf ctl Is cntFkeyPanel86.cntFkeyPanel86 Then
                Dim pnl As cntFkeyPanel86.cntFkeyPanel86 = CType(ctl, cntFkeyPanel86.cntFkeyPanel86)
                For intKEY As Integer = 1 To 24
                    ' A disabled key gets "(off)" appended to its button label.
                    Console.WriteLine(strPRE & "F" & intKEY & "=" & pnl.mcntFPstrB_NAME(intKEY) & If(pnl.mcntFPintF_FUNC(intKEY), "", "(off)"))
                Next
                Console.WriteLine(strPRE & "Msg=" & pnl.mcntFPstrMsg)
            Else
                ' Other containers are searched recursively, while grids and key panels are not
                ' descended into.
                subForm_Dump(strPRE, ctl)
            End If
        Next
    End Sub

#End Region

End Module
