' Builds and displays three kinds of slip on the shared MultiRow sheet MrsDENP: 336 purchase
' slips, 71 held-item (取置) entries and 151 expense slips. The 71 and 151 SQL builders write their
' statement into the form fields mstrSQL_Item, mstrSQL_From, mstrSQL_Where and mstrSQL_Order and
' join them into mstrSQL. The display routines read mdtbData, so that table must be filled before
' they are called. They fill the header boxes from the first row and one sheet row from each data
' row, and mark rows whose DELDATE is 99999999 as "エラー" in orange. Around the row loop they drive
' the CntFP progress display with codes 5 and 6.
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

    '変数エリア
    ''引数にて受け取る変数エリア

    '機能キー使用フラグ保持エリア
    '画面左下のファンクションキーの機能を指定する定数

    ''=========================================================================================================
    ''-- 336仕入表示用サブルーチン群
    ''=========================================================================================================
    ''''=====================================================================================
    '''' <summary>
    '''' 336 仕入伝票 表示処理
    '''' </summary>
    ''''-------------------------------------------------------------------------------------
    Private Sub subSitzm336_Display()
        Dim intRowCnt As Integer
        Dim intColCnt As Integer
        Dim drDataRow As DataRow
        ' Holds the row's KUBN so the KOSU branch below can choose between the stored count and a
        ' derived one.
        Dim intKubn As Integer

        '表示最大行数設定（追加面事項入力行数分）
        Dim intRowMax As Integer = mdtbData.Rows.Count - 1

        'ワークシート非表示
        MrsDENP.Visible = False

        'プログレスバー 初期化処理のプログレスバー値表示
        Me.CntFP.mcntFPstrMsg = ""
        ' Code 5 is sent once, with an empty message, before the row count is set. Inside the loop
        ' each row is then reported with code 6.
        Me.CntFP.cntsubFP_Disp(5)

        '行数の設定（1明細行=1行）
        MrsDENP.RowCount = intRowMax + 1

        'プログレスバー値設定（行数分）
        Me.CntFP.mcntFPintPbar(0) = intRowMax
        ' The maximum is the last row index, not the row count. For 3 rows the maximum is 2 and
        ' the loop reports 0, 1 and 2. For an empty table the maximum is -1, RowCount becomes 0
        ' and the loop does not run.
        Me.CntFP.mcntFPintPbar(1) = 0

        '商品受払を1行ずつループし出力
        For intRowCnt = 0 To intRowMax
            'プログレスバー値インクリメント
            Me.CntFP.mcntFPintPbar(1) = intRowCnt
            ' Each row reports its own index, so the bar reaches its maximum on the last row.
            Me.CntFP.cntsubFP_Disp(6)

            'ループカウンタ＝データテーブルの行[開始=0]の時
            drDataRow = mdtbData.Rows(intRowCnt)
            ''-- 区分 を作業変数にセット
            intKubn = CInt(drDataRow.Item("KUBN"))
            'ヘッダ項目出力
            If intRowCnt = 0 Then
                ' Header boxes are filled from the first row only. In the 336 query the header
                ' columns come from the single joined D row, so every row carries the same values.
                subSITZM336_Display_Head(drDataRow)
            End If

            'エラーマーク，所定項目の表示
            If CInt(drDataRow.Item("DELDATE")) = 99999999 Then
                ' This clears the gradient on cell indexes 0 to 12 and lets the orange back color
                ' below show on those cells.
                For intColCnt = 0 To 12
                    ' Rows(intRowCnt) exists because RowCount was set to intRowMax + 1 before the
                    ' loop. The column loop assumes each sheet row has at least 13 cells.
                    MrsDENP.Rows(intRowCnt).Cells(intColCnt).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
                Next

                ' Only this branch writes D1 and the orange styles. Rows with any other DELDATE
                ' get no error mark and no style change here.
                MrsDENP(intRowCnt, "D1").Value = "エラー"
                MrsDENP(intRowCnt, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
                'JAN（JAN）
                MrsDENP(intRowCnt, "JAN").Style.BackColor = Color.Orange
                'JANNM（名称）
                MrsDENP(intRowCnt, "JANNM").Style.BackColor = Color.Orange
                'BUMON（品区）
                MrsDENP(intRowCnt, "BUMON").Style.BackColor = Color.Orange
                'BUMONNM（品区名）
                MrsDENP(intRowCnt, "BUMONNM").Style.BackColor = Color.Orange
                'SUB1（備考）
                MrsDENP(intRowCnt, "SUB1").Style.BackColor = Color.Orange
                'D1（エラーマーク）
                MrsDENP(intRowCnt, "D1").Style.BackColor = Color.Orange
                'D2（データなし）
                MrsDENP(intRowCnt, "D2").Style.BackColor = Color.Orange
                'KOSU（個数）
                MrsDENP(intRowCnt, "KOSU").Style.BackColor = Color.Orange
                'DKIN（単位金額）
                MrsDENP(intRowCnt, "DKIN").Style.BackColor = Color.Orange
                'DKEI（税込区分）
                MrsDENP(intRowCnt, "DKEI").Style.BackColor = Color.Orange
                'UKIN（売上金額）
                MrsDENP(intRowCnt, "UKIN").Style.BackColor = Color.Orange
                'UKEI（売上計）
                MrsDENP(intRowCnt, "UKEI").Style.BackColor = Color.Orange
                'SUB2（値引金額）
                MrsDENP(intRowCnt, "SUB2").Style.BackColor = Color.Orange
            End If

            'JAN（JAN）
            MrsDENP(intRowCnt, "JAN").Value = Format(CLng(drDataRow.Item("JAN")), "#############0")
            'JANNM（名称）
            MrsDENP(intRowCnt, "JANNM").Value = CStr(drDataRow.Item("JANNM"))
            'BUMON（品区）
            MrsDENP(intRowCnt, "BUMON").Value = Format(CInt(drDataRow.Item("BUMON")), "###0")
            'BUMONNM（品区名）
            MrsDENP(intRowCnt, "BUMONNM").Value = CStr(drDataRow.Item("BUMONNM"))
            'SUB1（備考）
            If CInt(drDataRow.Item("TOKUBAI")) <> 0 Then
                ' SUB1 is written only when TOKUBAI is non-zero. A zero leaves the cell's current
                ' value unchanged.
                MrsDENP(intRowCnt, "SUB1").Value = " 特 売 "
            End If

            'KOSU（個数）
            If ((intKubn = 3) Or (intKubn = 4)) AndAlso CDec(drDataRow.Item("DKINN")) <> 0 Then
                ' For KUBN 3 and 4 (値引 and 売変 in Fnc336KUBN_To_Name) the count is derived as
                ' amount divided by unit price, not read from KOSU. For example, DKEIN 1,200 and
                ' DKINN 300 show 4. The mask has no decimals, so 1,000 / 300 shows 3.
                MrsDENP(intRowCnt, "KOSU").Value = Format(CDec(drDataRow.Item("DKEIN")) / CDec(drDataRow.Item("DKINN")), "####,##0")
            Else
                ' For every other KUBN, and for KUBN 3 and 4 with a DKINN of 0, the stored KOSU is
                ' shown as it is.
                MrsDENP(intRowCnt, "KOSU").Value = Format(CInt(drDataRow.Item("KOSU")), "####,##0")
            End If
            'DKIN（単価）
            MrsDENP(intRowCnt, "DKIN").Value = Format(CInt(drDataRow.Item("DKINN")), "####,##0")
            'DKEI（金額）
            MrsDENP(intRowCnt, "DKEI").Value = Format(CInt(drDataRow.Item("DKEIN")), "###,###,##0")
            'UKIN（売上単価）
            MrsDENP(intRowCnt, "UKIN").Value = Format(CInt(drDataRow.Item("UKINN")), "####,##0")
            'UKEI（売上金額）
            MrsDENP(intRowCnt, "UKEI").Value = Format(CInt(drDataRow.Item("UKEIN")), "###,###,##0")
        Next

        'ワークシートの再表示
        MrsDENP.Visible = True
        ' Focus is called after Visible is set back to True, because a hidden control cannot take
        ' focus.
        MrsDENP.Focus()

        'プログレスバー値設定（マウスカーソル元へ）
        Me.CntFP.mcntFPintPbar(0) = 0
        ' The maximum is reset to 0 and code 6 is sent again to close the progress display after
        ' the loop.
        Me.CntFP.cntsubFP_Disp(6)

    End Sub

    '''' =====================================================================================
    '''' <summary>
    '''' 336ヘッダ情報項目出力
    '''' </summary>
    '''' <param name="Row">Head情報出力対象Row</param>
    ''''-------------------------------------------------------------------------------------
    Private Sub subSITZM336_Display_Head(ByVal Row As DataRow)
        ''-- 区分
        txtKUBN.Text = Fnc336KUBN_To_Name(CInt(Row.Item("KUBN")))

        ''-- 店舗
        txtTenpo.Text() = Format(CInt(Row.Item("TENPO")), "###0")
        ' The TENPO code is converted once for the number box and again for the name lookup in
        ' fncTENPO_Get.
        Me.lblTenpo_Nm.Text = Me.fncTENPO_Get(CInt(Row.Item("TENPO")))

        ''-- 仕入先
        txtCond1.Text() = Format(CInt(Row.Item("SIIRE")), "#######0")
        ' The SIIRE code is formatted with up to eight digits, and its name comes from
        ' FncSIIRE_Get.
        Me.lblCond1_Nm.Text() = Me.FncSIIRE_Get(CInt(Row.Item("SIIRE")))

        ''-- 担当者
        Me.txtTANTO.Text() = Format(CInt(Row.Item("TANTO")), "############0")
        ' The TANTO name comes from FncTANTO_Get, using the same code shown in txtTANTO.
        Me.lblTanto_Nm.Text() = Me.FncTANTO_Get(CInt(Row.Item("TANTO")))

        ''-- 備考１
        Me.txtBIKO.Text() = CStr(Row.Item("MEMO"))

        ''-- 備考２
        Me.txtBiko2.Text() = CStr(Row.Item("HINBAN"))

        ' txtCond2 is written only when ITAK is non-zero. A zero leaves whatever text the box
        ' already holds.
        If CInt(Row.Item("ITAK")) <> 0 Then
            txtCond2.Text() = " 委　託 "
        End If
        ' Totals use grouped formatting, so 1234567 shows as "1,234,567" and 0 shows as "0".
        txtCond3.Text() = Format(CInt(Row.Item("SORYO")), "###,###,##0")
        txtCond4.Text() = Format(CInt(Row.Item("NEBIKI")), "###,###,##0")
        txtCond5.Text() = Format(CInt(Row.Item("TKOSU")), "###,###,##0")
        txtCond6.Text() = Format(CInt(Row.Item("TDKEIN")), "###,###,##0")
        txtCond7.Text() = Format(CInt(Row.Item("TUKEIN")), "###,###,##0")

        ''-- 処理日付
        txtSDate.Text() = Format(CInt(Row.Item("SDATE")), "0000/00/00")

        '' -- 伝票日付
        txtDDate.Text() = Format(CInt(Row.Item("DDATE")), "0000/00/00")
        ''-- 伝票番号
        txtDenp.Text() = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub
    '''' ======================================================================
    '''' <summary>
    '''' ＳＥＱ情報の区分番号を内容（名称）に変更
    '''' </summary>
    '''' <param name="intKubn">調査対象コード</param>
    '''' <returns>内容（名称）</returns>
    ''''----------------------------------------------------------------------
    Private Function Fnc336KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim strRtn As String

        ' The result starts as a single space, so any code not listed below returns " ". For
        ' example, KUBN 5 gives " ".
        strRtn = " "

        Select Case intKubn
            Case 1      ''  仕入
                strRtn = "仕入"
            Case 2      ''  返品
                strRtn = "返品"
            Case 3      ''  値引
                strRtn = "値引"
            Case 4      ''  売変
                strRtn = "売変"
            Case 11      ''  現金仕入
                strRtn = "現金仕入"
            Case 12      ''  現金返品
                strRtn = "現金返品"
        End Select

        Return strRtn

    End Function
    ''=========================================================================================================
    ''-- 71商品入力用サブルーチン群
    ''=========================================================================================================
    '''' =====================================================================================
    '''' <summary>
    '''' 71.商品入力情報 SQL文 sub Make_TRTZM
    '''' </summary>        
    ''''-------------------------------------------------------------------------------------
    Private Sub subTrtzm71_Make_SQL()
        ' Header columns come from D (TRTZT) and item columns from A (TRTZM), so every result row
        ' carries the same header values. NVL turns null numbers into 0 and null text into a
        ' space, so the CInt and CStr calls in the display do not meet DBNull.
        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(D.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(D.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(D.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item &= " ,NVL(D.REGNO     ,0   ) AS REGNO "
        mstrSQL_Item &= " ,NVL(D.KYAKU     ,0   ) AS KYAKU "
        mstrSQL_Item &= " ,NVL(D.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(D.KYKSO     ,0   ) AS KYKSO "
        mstrSQL_Item &= " ,NVL(D.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item &= " ,NVL(D.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item &= " ,NVL(D.MEMO1     ,' ' ) AS MEMO1 "
        mstrSQL_Item &= " ,NVL(D.MEMO2     ,' ' ) AS MEMO2 "
        mstrSQL_Item &= " ,NVL(D.DATA2     ,0   ) AS DATA2 "
        mstrSQL_Item &= " ,NVL(D.DATA3     ,0   ) AS DATA3  "
        ' JAN is shown in the display through CLng, because a JAN code can exceed the Integer
        ' range.
        mstrSQL_Item &= " ,NVL(A.JAN       ,0   ) AS  JAN "                 '' JAN
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS  JANNM "               '' 名称

        mstrSQL_Item &= " ,NVL(A.BUMON     ,0   ) AS  BUMON "               '' 品区
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS  BUMONNM "             '' 品区名

        ' Both the plain and the S-suffixed sale columns are selected. The display chooses between
        ' them by TAXKUBN.
        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS  KOSU "              '' 個数
        mstrSQL_Item &= " ,NVL(A.TAXKUBN   ,0   ) AS  TAXKUBN "
        mstrSQL_Item &= " ,NVL(A.URKIN     ,0   ) AS  URKIN "           '' 売上単価
        mstrSQL_Item &= " ,NVL(A.URKINS    ,0   ) AS  URKINS "           '' 売上単価
        mstrSQL_Item &= " ,NVL(A.URKEI     ,0   ) AS  URKEI "           '' 売上計
        mstrSQL_Item &= " ,NVL(A.URKEIS    ,0   ) AS  URKEIS "           '' 売上計
        mstrSQL_Item &= " ,NVL(A.NEBK      ,0   ) AS  NEBK "            '' 値引金額
        mstrSQL_Item &= " ,NVL(A.NEBKS     ,0   ) AS  NEBKS "            '' 値引金額
        mstrSQL_Item &= " ,NVL(A.TOKUBAI   ,0   ) AS  TOKUBAI "         '' 特売
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "         '' 削除日付

        ' The tables are comma-joined. The (+) marks in the WHERE clause make B and C Oracle outer
        ' joins, so an item with no product or category master row still appears, with a space as
        ' its name.
        mstrSQL_From = " FROM  TRTZM A , SYOHN B , BUMON C , TRTZT D "

        ' Filter values are concatenated into the SQL text as numbers rather than passed as
        ' parameters.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Only DELDATE 0 and 99999999 are fetched, and the display marks the 99999999 rows as
        ' errors.
        mstrSQL_Where &= "   AND A.DELDATE IN ( 0,99999999 ) "
        mstrSQL_Where &= "   AND A.BGYO    = 0 "

        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is 0, product names are looked up per store. Otherwise every
        ' store uses the product master row stored under store 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where &= "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where &= "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where &= "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.BUMON  = C.CD(+) "

        ' The five input keys (date, store, KUBN, register and slip number) pick out a single slip
        ' within the company.
        mstrSQL_Where &= "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.REGNO  = " & gintInREGNO
        mstrSQL_Where &= "   AND A.DENP   = " & gintInDenp

        ' D is inner-joined on all six key columns and limited to DKUBN 0. The slip therefore
        ' returns rows only if its header row exists, and its header values repeat on each item
        ' row.
        mstrSQL_Where &= "   AND D.KAISYA = A.KAISYA "
        mstrSQL_Where &= "   AND D.S_DATE = A.S_DATE "
        mstrSQL_Where &= "   AND D.TENPO  = A.TENPO "
        mstrSQL_Where &= "   AND D.KUBN   = A.KUBN "
        mstrSQL_Where &= "   AND D.REGNO  = A.REGNO "
        mstrSQL_Where &= "   AND D.DENP   = A.DENP "
        mstrSQL_Where &= "   AND D.DKUBN  = 0 "
        mstrSQL_Where &= "   AND D.DELDATE IN ( 0,99999999 ) "

        ' The four parts are joined in a fixed order: columns, tables, conditions, ordering.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    '''' =====================================================================================
    '''' <summary>
    '''' 71.商品入力内訳情報 SQL文 sub Make_TRTZT
    '''' </summary>        
    Private Sub subTrtzm71_Make_SQL_Tender()

        ' Reads the tender lines of the same slip from TRTZT. DKUBN is returned as KEI and DATA3
        ' as CREJIT.
        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(A.DKUBN     ,0   ) AS KEI "
        mstrSQL_Item &= " ,NVL(A.DATA1     ,0   ) AS KINGAKU "
        mstrSQL_Item &= " ,NVL(A.DATA3     ,0   ) AS CREJIT "
        mstrSQL_Item &= " ,NVL(A.DATA4     ,0   ) AS KAISU "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS KEINM "
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS CREJITNM "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "         '' 削除日付

        ' SNAME is joined twice under two aliases, once for each name column.
        mstrSQL_From = " FROM  TRTZT A , SNAME B , SNAME C  "
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "   AND A.DELDATE IN ( 0,99999999 ) "
        mstrSQL_Where &= "   AND A.DKUBN BETWEEN  1 AND 10 "
        mstrSQL_Where &= "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.REGNO  = " & gintInREGNO
        mstrSQL_Where &= "   AND A.DENP   = " & gintInDenp
        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        ' B looks up the tender name under MAIN 7 by DKUBN. C looks up the credit name under MAIN
        ' 1 by DATA3. Both are outer joins, so a missing master row gives a space.
        mstrSQL_Where &= "   AND 7        = B.MAIN(+) "
        mstrSQL_Where &= "   AND A.DKUBN  = B.SUB(+) "
        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND 1        = C.MAIN(+) "
        mstrSQL_Where &= "   AND A.DATA3  = C.SUB(+) "
        ' Lines are grouped by tender kind and then kept in line order within each kind.
        mstrSQL_Order = " ORDER BY A.DKUBN , A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    '''' =====================================================================================
    '''' <summary>
    '''' 71.商品入力 表示処理
    '''' </summary>
    ''''-------------------------------------------------------------------------------------

    Private Sub subTrtzm71_Display()
        Dim intRowCnt As Integer
        Dim intColCnt As Integer
        Dim drDataRow As DataRow

        '表示最大行数設定（追加面事項入力行数分）
        Dim intRowMax As Integer = mdtbData.Rows.Count - 1

        'ワークシート非表示
        MrsDENP.Visible = False

        'プログレスバー 初期化処理のプログレスバー値表示
        Me.CntFP.mcntFPstrMsg = ""
        ' Uses the same progress sequence as the 336 display: code 5 first, code 6 for each row,
        ' and code 6 again with a maximum of 0 at the end.
        Me.CntFP.cntsubFP_Disp(5)

        '行数の設定（1明細行=1行）
        MrsDENP.RowCount = intRowMax + 1

        'プログレスバー値設定（行数分）
        Me.CntFP.mcntFPintPbar(0) = intRowMax
        Me.CntFP.mcntFPintPbar(1) = 0

        '商品入力を1行ずつループし内訳画面を出力
        For intRowCnt = 0 To intRowMax
            'プログレスバー値インクリメント
            Me.CntFP.mcntFPintPbar(1) = intRowCnt
            ' Reports the current row index; the maximum was set to the last index above.
            Me.CntFP.cntsubFP_Disp(6)

            'ループカウンタ＝データテーブルの行[開始=0]の時
            drDataRow = mdtbData.Rows(intRowCnt)

            'ヘッダ項目出力
            If intRowCnt = 0 Then
                ' The header is filled only from row 0. Each row carries the same D header columns
                ' because of the join in subTrtzm71_Make_SQL.
                subTrtzm71_Display_Head(drDataRow)
            End If

            'エラーマーク，所定項目の表示
            If CInt(drDataRow.Item("DELDATE")) = 99999999 Then
                For intColCnt = 0 To 12
                    ' Clears the gradient on cells 0 to 12 so that the orange back color set below
                    ' shows on them.
                    MrsDENP.Rows(intRowCnt).Cells(intColCnt).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
                Next

                ' DELDATE 99999999 is the only value flagged.
                MrsDENP(intRowCnt, "D1").Value = "エラー"
                ' D1 alignment is set only on error rows; other rows keep the sheet's default.
                MrsDENP(intRowCnt, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
                'JAN（JAN）
                MrsDENP(intRowCnt, "JAN").Style.BackColor = Color.Orange
                'JANNM（名称）
                MrsDENP(intRowCnt, "JANNM").Style.BackColor = Color.Orange
                'BUMON（品区）
                MrsDENP(intRowCnt, "BUMON").Style.BackColor = Color.Orange
                'BUMONNM（品区名）
                MrsDENP(intRowCnt, "BUMONNM").Style.BackColor = Color.Orange
                'SUB1（備考）
                MrsDENP(intRowCnt, "SUB1").Style.BackColor = Color.Orange
                'D1（エラーマーク）
                MrsDENP(intRowCnt, "D1").Style.BackColor = Color.Orange
                'D2（データなし）
                MrsDENP(intRowCnt, "D2").Style.BackColor = Color.Orange
                'KOSU（個数）
                MrsDENP(intRowCnt, "KOSU").Style.BackColor = Color.Orange
                'DKIN（単位金額）
                MrsDENP(intRowCnt, "DKIN").Style.BackColor = Color.Orange
                'DKEI（税込区分）
                MrsDENP(intRowCnt, "DKEI").Style.BackColor = Color.Orange
                'UKIN（売上金額）
                MrsDENP(intRowCnt, "UKIN").Style.BackColor = Color.Orange
                'UKEI（売上計）
                MrsDENP(intRowCnt, "UKEI").Style.BackColor = Color.Orange
                'SUB2（値引金額）
                MrsDENP(intRowCnt, "SUB2").Style.BackColor = Color.Orange
            End If

            'JAN（JAN）
            MrsDENP(intRowCnt, "JAN").Value = Format(CLng(drDataRow.Item("JAN")), "#############0")
            'JANNM（名称）
            MrsDENP(intRowCnt, "JANNM").Value = CStr(drDataRow.Item("JANNM"))
            'BUMON（品区）
            MrsDENP(intRowCnt, "BUMON").Value = Format(CInt(drDataRow.Item("BUMON")), "###0")
            'BUMONNM（品区名）
            MrsDENP(intRowCnt, "BUMONNM").Value = CStr(drDataRow.Item("BUMONNM"))
            'SUB1（備考）
            If CInt(drDataRow.Item("TOKUBAI")) <> 0 Then
                ' As in the 336 display, SUB1 is written only for a non-zero TOKUBAI.
                MrsDENP(intRowCnt, "SUB1").Value = " 特 売 "
            End If

            'KOSU（個数）
            MrsDENP(intRowCnt, "KOSU").Value = Format(CInt(drDataRow.Item("KOSU")), "####,##0")

            ' TAXKUBN 1 labels the DKEI cell 内税 and shows the S-suffixed price, total and
            ' discount. 0 shows 外税 and any other value shows 非課税, both with the plain columns. For
            ' example, TAXKUBN 2 shows 非課税 with URKIN, URKEI and NEBK. Unlike the 336 display,
            ' DKEI holds a label here, KOSU is always the stored count, and DKIN is not written.
            If CInt(drDataRow.Item("TAXKUBN")) = 1 Then
                MrsDENP(intRowCnt, "DKEI").Value = " 内税　"
                MrsDENP(intRowCnt, "UKIN").Value = Format(CInt(drDataRow.Item("URKINS")), "####,##0")
                'UKEI（売上計）
                MrsDENP(intRowCnt, "UKEI").Value = Format(CInt(drDataRow.Item("URKEIS")), "###,###,##0")
                'SUB2（値引金額）
                MrsDENP(intRowCnt, "SUB2").Value = Format(CInt(drDataRow.Item("NEBKS")), "###,###,##0")
            Else
                If CInt(drDataRow.Item("TAXKUBN")) = 0 Then
                    MrsDENP(intRowCnt, "DKEI").Value = " 外税　"
                Else
                    MrsDENP(intRowCnt, "DKEI").Value = " 非課税　"
                End If
                'UKIN（売上金額）
                MrsDENP(intRowCnt, "UKIN").Value = Format(CInt(drDataRow.Item("URKIN")), "####,##0")
                'UKEI（売上計）
                MrsDENP(intRowCnt, "UKEI").Value = Format(CInt(drDataRow.Item("URKEI")), "###,###,##0")
                'SUB2（値引金額）
                MrsDENP(intRowCnt, "SUB2").Value = Format(CInt(drDataRow.Item("NEBK")), "###,###,##0")
            End If

        Next

        'ワークシートの再表示
        MrsDENP.Visible = True
        MrsDENP.Focus()

        'プログレスバー値設定（マウスカーソル元へ）
        Me.CntFP.mcntFPintPbar(0) = 0
        Me.CntFP.cntsubFP_Disp(6)


        ' Only the 71 display sets the C_検索 entry of Fkey to True and then calls subFkey_Function;
        ' the 336 display does neither.
        Fkey(C_検索) = True
        subFkey_Function()

    End Sub


    '''' =====================================================================================
    '''' <summary>
    '''' 71商品入力 表示ヘッダ項目出力
    '''' </summary>
    '''' <param name="Row">Head情報出力対象Row</param>
    ''''-------------------------------------------------------------------------------------
    Private Sub subTrtzm71_Display_Head(ByVal Row As DataRow)

        ''-- 区分
        txtKUBN.Text = Fnc71KUBN_To_Name(CInt(Row.Item("KUBN")))

        '店舗
        txtTenpo.Text() = Format(CInt(Row.Item("TENPO")), "###0")
        Me.lblTenpo_Nm.Text = Me.fncTENPO_Get(CInt(Row.Item("TENPO")))

        ' KYAKU is converted with CLng for both the text box and the lookup, so codes beyond the
        ' Integer range still work here.
        txtCond1.Text() = Format(CLng(Row.Item("KYAKU")), "############0")
        ' The shared gobjKmf object gets the company and customer code first. fncKmf_Check is then
        ' called, and only after that is mstrKmf_Name read. Reordering these steps would read a
        ' name left over from an earlier check.
        With gobjKmf
            .mintKaisya = gintInKaisya
            .mlngCd = CLng(Row.Item("KYAKU"))
            .fncKmf_Check()
            Me.lblCond1_Nm.Text() = .mstrKmf_Name
        End With


        ''-- 担当者
        Me.txtTANTO.Text() = Format(CInt(Row.Item("TANTO")), "############0")
        Me.lblTanto_Nm.Text() = Me.FncTANTO_Get(CInt(Row.Item("TANTO")))

        ''-- 備考１
        Me.txtBIKO.Text() = CStr(Row.Item("MEMO1"))

        ''-- 備考２
        Me.txtBiko2.Text() = CStr(Row.Item("MEMO2"))

        ' In this layout txtCond2 and txtCond3 show the register number and KYKSO, while the 336
        ' layout uses them for the 委託 mark and SORYO.
        txtCond2.Text() = Format(CInt(Row.Item("REGNO")), "#####0")
        txtCond3.Text() = Format(CInt(Row.Item("KYKSO")), "#####0")

        ''-- 処理日付
        txtSDate.Text() = Format(CInt(Row.Item("SDATE")), "0000/00/00")

        ''-- 伝票日付
        txtDDate.Text() = Format(CInt(Row.Item("DDATE")), "0000/00/00")

        ''-- 伝票番号
        txtDenp.Text() = Format(CInt(Row.Item("DENP")), "#######0")

        ' Only txtCond5 and txtCond7 are written from the header amounts. txtCond4 and txtCond6
        ' are left untouched by this routine.
        txtCond5.Text() = Format(CInt(Row.Item("DATA2")), "###,###,##0")

        txtCond7.Text() = Format(CInt(Row.Item("DATA3")), "###,###,##0")

    End Sub
    '''' ======================================================================
    '''' <summary>
    '''' ＳＥＱ情報の区分番号を内容（名称）に変更
    '''' </summary>
    '''' <param name="intKubn">調査対象コード</param>
    '''' <returns>内容（名称）</returns>
    ''''----------------------------------------------------------------------
    Private Function Fnc71KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim strRtn As String

        ' Only KUBN 1 has a name here; every other code returns a single space.
        strRtn = " "

        Select Case intKubn
            Case 1      ''  取置
                strRtn = "取置"
        End Select

        Return strRtn

    End Function
    ''=========================================================================================================
    ''-- 151経費伝票入力用サブルーチン群
    ''=========================================================================================================
    '''' =====================================================================================
    '''' <summary>
    '''' 151 経費伝票 SQL文
    '''' </summary>
    ''''-------------------------------------------------------------------------------------
    Private Sub sub経費伝票151_Make_SQL()

        mstrSQL = ""

        ' Expense slips are read from IDOTZ and have no separate header table, so each row carries
        ' its own date, store, slip number and TANTO.
        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(A.TANTO     ,0   ) AS TANTO "
        ' FRKUBN is returned as KAMOKU, and its name is looked up in SNAME under MAIN 51.
        mstrSQL_Item &= " ,NVL(A.FRKUBN    ,0   ) AS KAMOKU "        '科目
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS KAMOKUNM "      '科目名

        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS KOSU "
        mstrSQL_Item &= " ,NVL(A.UKEI      ,0   ) AS UKEI "          '金額
        mstrSQL_Item &= " ,NVL(A.MEMO      ,' ' ) AS BIKOU "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS DELDATE "         '' 削除日付

        mstrSQL_From = " FROM  IDOTZ A , SNAME B "
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "  AND A.DELDATE IN( 0,99999999 )  "
        mstrSQL_Where &= "   AND A.S_DATE  = " & gintInSdate
        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        ' KUBN is fixed at 51 rather than taken from gintInKubn, and the slip is keyed by
        ' gintInSEQ instead of a slip number.
        mstrSQL_Where &= "   AND A.KUBN   = 51 "
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ
        ' The SNAME join is an outer join, so a row whose FRKUBN has no name entry still returns,
        ' with a space as KAMOKUNM.
        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        mstrSQL_Where &= "   AND 51       = B.MAIN(+) "
        mstrSQL_Where &= "   AND A.FRKUBN = B.SUB(+) "
        ' Rows come back in line order (GYO). mstrSQL_Order is set here, so the statement ends
        ' with this ordering.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

End Class
