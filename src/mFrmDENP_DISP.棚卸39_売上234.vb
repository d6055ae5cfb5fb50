' Builds SELECT statements for detail records and paints the fetched rows into the MrsDENP grid
' and the header controls of this form. Each Make_SQL method assembles mstrSQL_Item, mstrSQL_From,
' mstrSQL_Where and mstrSQL_Order from form-level filter values such as gintInKaisya, gintInSdate
' and gintInTenpo, then joins them into the shared field mstrSQL. The Display methods walk
' mdtbData, which must already hold rows carrying the column aliases the matching query selects.
' They fill one grid row per data row, take the header fields from row 0 only, and drive the CntFP
' progress bar. The small Fnc39 functions turn numeric codes into the label text shown in the grid
' and header.
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form


    'イベント手続（別ファイルに記載）-------------------------------------------------'

    '共通定数用 ------------------------------------------------
    '----------------------------------------------------------
    'テーブル

    '項目名称

    Private Sub subTnatz39_Make_SQL()        '----------------------------------------<<棚卸面数記入表>>---------
        mstrSQL = ""
        mstrSQL_Item = " SELECT "
        ' Every selected column is wrapped in NVL so that nulls come back as 0 or a single space;
        ' the Display methods convert with CInt, CLng and CStr, which would fail on a DBNull
        ' value.
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.SDATE     ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HTNO      ,0   ) AS HTNO  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANA      ,0   ) AS TANA  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SKUBN     ,0   ) AS SKUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TNAERR    ,0   ) AS  TNAERR "

        ' The tables are listed comma-separated and joined in the WHERE clause with the Oracle (+)
        ' marker on B and C. A row of A is kept even when no name row matches, and its JANNM or
        ' BUMONNM then becomes ' ' through NVL.
        mstrSQL_From = " FROM  TNATZ A , SYOHN B , BUMON C "

        ' Filter values are concatenated straight into the text as numbers, so the statement is
        ' complete only once all the gintIn values are set.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE = 0 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is 0, the name lookup in B uses the row's own TENPO. For any
        ' other value, it only matches B rows whose TENPO is 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.SDATE  = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ
        ' Grid rows appear in GYO order, because the Display loop copies rows by index in the
        ' order they were returned.
        mstrSQL_Order = " ORDER BY A.GYO "

        ' The four parts are kept in separate fields and joined here in item, from, where, order
        ' sequence, which produces the one statement stored in mstrSQL.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

    Private Sub subTnatz39_Display()

        Dim intDispCNT As Integer
        Dim dtrData As DataRow
        Dim intROWCount As Integer
        Dim intCOLCNT As Integer

        ' intROWCount is the last row index, not a count. An empty table gives -1, so the grid
        ' gets 0 rows, the loop body never runs and the header controls keep their old values.
        intROWCount = mdtbData.Rows.Count - 1

        '*** 画面クリア
        MrsDENP.Visible = False
        CntFP.mcntFPstrMsg = ""                             'メッセージ文字列は初期化
        CntFP.cntsubFP_Disp(5)  'メッセージクリア

        ' The grid is sized before the loop, because cells are addressed by row index and every
        ' index up to intROWCount must already exist.
        MrsDENP.RowCount = intROWCount + 1

        'プログレスバーのセット
        CntFP.mcntFPintPbar(0) = intROWCount
        ' The bar's maximum is the last index and its position is advanced to the loop index each
        ' pass; with 5 rows it runs from 0 to 4.
        CntFP.mcntFPintPbar(1) = 0

        For intDispCNT = 0 To intROWCount
            '画面表示
            CntFP.mcntFPintPbar(1) = intDispCNT
            CntFP.cntsubFP_Disp(6)
            dtrData = mdtbData.Rows(intDispCNT)
            '店舗名称、伝票区分、伝票番号のセット
            If intDispCNT = 0 Then
                subTnatz39_Display_Head(dtrData)
            End If

            'エラーの時は、オレンジで表示
            If CInt(dtrData.Item("TNAERR")) > 0 Then
                MrsDENP(intDispCNT, "D1").Value = "エラー"
                MrsDENP(intDispCNT, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
                ' The gradient is cleared on cells 0 to 12 first so the plain orange back colour
                ' is what gets drawn.
                For intCOLCNT = 0 To 12
                    MrsDENP.Rows(intDispCNT).Cells(intCOLCNT).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
                Next
                MrsDENP(intDispCNT, "JAN").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "JANNM").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "BUMON").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "BUMONNM").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "SUB1").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "D1").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "D2").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "KOSU").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "DKIN").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "DKEI").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "UKIN").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "UKEI").Style.BackColor = Color.Orange
                MrsDENP(intDispCNT, "SUB2").Style.BackColor = Color.Orange
            End If
            'JAN
            MrsDENP(intDispCNT, "JAN").Value = Format(CLng(dtrData.Item("JAN")), "#############0")
            'JAN名称
            MrsDENP(intDispCNT, "JANNM").Value = CStr(dtrData.Item("JANNM"))
            '部門
            MrsDENP(intDispCNT, "BUMON").Value = Format(CInt(dtrData.Item("BUMON")), "###0")
            '部門名称
            MrsDENP(intDispCNT, "BUMONNM").Value = CStr(dtrData.Item("BUMONNM"))
            '数量
            MrsDENP(intDispCNT, "KOSU").Value = Format(CInt(dtrData.Item("KOSU")), "####,##0")
            '売簿金額
            MrsDENP(intDispCNT, "DKIN").Value = Format(CInt(dtrData.Item("DKIN")), "####,##0")
            '売簿消費税
            MrsDENP(intDispCNT, "DKEI").Value = Format(CInt(dtrData.Item("DKEI")), "####,###,##0")
            '売価金額
            MrsDENP(intDispCNT, "UKIN").Value = Format(CInt(dtrData.Item("UKIN")), "####,##0")
            '売価消費税
            MrsDENP(intDispCNT, "UKEI").Value = Format(CInt(dtrData.Item("UKEI")), "####,###,##0")
            'エラー内容
            MrsDENP(intDispCNT, "SUB1").Value = Fnc39TNAERR_To_Name(CInt(dtrData.Item("TNAERR")))

        Next
        '画面表示
        MrsDENP.Visible = True
        ' Focus is set only after the grid is made visible again, since it was hidden for the
        ' whole fill.
        MrsDENP.Focus()

        'プログレスバー非表示
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub

    Private Sub subTnatz39_Display_Head(ByVal Row As DataRow)
        ' Fills the header controls from one row. Codes become text through the Fnc39 functions,
        ' and names come from fncTENPO_Get and FncTANTO_Get.
        txtKUBN.Text = Fnc39KUBN_To_Name(CInt(Row.Item("KUBN")))
        '店舗名称、伝票区分、伝票番号のセット
        txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row.Item("TENPO")))    '店舗名称取得
        txtCond1.Text = Format(CInt(Row.Item("HTNO")), "#######0")
        txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row.Item("TANTO")))
        txtCond2.Text = Format(CInt(Row.Item("TANA")), "#######0")
        txtCond3.Text = Fnc39SKUBN_To_Name(CInt(Row.Item("SKUBN")))
        ' The mask "0000/00/00" inserts slashes into an eight-digit integer, so 12345678 is shown
        ' as "1234/56/78". Shorter values are padded with leading zeros.
        txtSDate.Text = Format(CInt(Row.Item("SDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub

    ''' <summary>
    ''' Only code 1 has a label; every other value returns a single space.
    ''' </summary>
    Private Function Fnc39KUBN_To_Name(ByVal intKubn As Integer) As String
        Fnc39KUBN_To_Name = " "
        Select Case intKubn
            Case 1
                Fnc39KUBN_To_Name = "棚卸"
            Case Else
                Fnc39KUBN_To_Name = " "
        End Select

    End Function

    ''' <summary>
    ''' Code 0 returns an empty string, so rows without an error show a blank SUB1. Codes 1 and 2
    ''' have their own labels, and every other value, negative ones included, falls to the last
    ''' label.
    ''' </summary>
    Private Function Fnc39TNAERR_To_Name(ByVal intTnaErr As Integer) As String
        Fnc39TNAERR_To_Name = " "
        Select Case intTnaErr
            Case 0
                Fnc39TNAERR_To_Name = ""
            Case 1
                Fnc39TNAERR_To_Name = "商品ナシ"
            Case 2
                Fnc39TNAERR_To_Name = "店舗ナシ"
            Case Else
                Fnc39TNAERR_To_Name = "その他"
        End Select
    End Function

    ''' <summary>
    ''' Values other than 0, 1 and 2 match no case and keep the initial single space.
    ''' </summary>
    Private Function Fnc39SKUBN_To_Name(ByVal intSKubn As Integer) As String
        Fnc39SKUBN_To_Name = " "
        Select Case intSKubn
            Case 0
                Fnc39SKUBN_To_Name = "入力"
            Case 1
                Fnc39SKUBN_To_Name = "ＨＴ"
            Case 2
                Fnc39SKUBN_To_Name = "棚卸記入表"

        End Select

    End Function

    ''' <summary>
    ''' Unlike subTnatz39_Make_SQL, this does not clear mstrSQL first; it is overwritten at the end
    ''' anyway. The filter pins one slip by S_DATE, TENPO, KUBN, REGNO and DENP.
    ''' </summary>
    Private Sub subUrtzm234_Make_SQL()

        '項目
        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.REGNO     ,0   ) AS REGNO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KYAKU     ,0   ) AS KYAKU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS KYAKUNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KYKSO     ,0   ) AS KYKSO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO1     ,' ' ) AS MEMO1 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO2     ,' ' ) AS MEMO2 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TAXKUBN   ,0   ) AS  TAXKUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKIN     ,0   ) AS  URKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKINS    ,0   ) AS  URKINS "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEI     ,0   ) AS  URKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEIS    ,0   ) AS  URKEIS "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBK      ,0   ) AS  NEBK "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBKS     ,0   ) AS  NEBKS "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TOKUBAI   ,0   ) AS  TOKUBAI "

        ' B gives the item name, C the KYAKUNM name and D the MEMO1 and MEMO2 values. All three
        ' are outer-joined, so rows of A without a match still come back with ' ' in those
        ' columns.
        mstrSQL_From = " FROM  URTZM A , SYOHN B , KMF C , URTZT D "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.CCD    = C.CCD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = " & gintInREGNO
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = D.S_DATE(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = D.TENPO(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = D.KUBN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = D.REGNO(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = D.DENP(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.CCD    = D.CCD(+) "
        ' The (+) on the constant condition makes DKUBN = 0 part of the outer join rather than a
        ' filter. An A row with no such D row is still returned, with its memo columns defaulted
        ' to ' '.
        mstrSQL_Where = mstrSQL_Where & "   AND 0        = D.DKUBN(+)"
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE= 0 "
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub


    ''' <summary>
    ''' Besides filling the grid, this sums KOSU and the shown consumption tax column over all rows.
    ''' The totals are written to txtCond5 and txtCond7 after the loop.
    ''' </summary>
    Private Sub subUrtzm234_Display()

        Dim intDispCNT As Integer
        Dim dtrData As DataRow
        Dim intROWCount As Integer
        ' The totals start at 0, so an empty result shows "0.00" and "0".
        Dim dclKOSU As Decimal = 0  '数量
        Dim dclUKEI As Decimal = 0  '売価消費税額

        intROWCount = mdtbData.Rows.Count - 1

        '*** 画面クリア
        MrsDENP.Visible = False
        CntFP.mcntFPstrMsg = ""                             'メッセージ文字列は初期化
        CntFP.cntsubFP_Disp(5)  'メッセージクリア

        MrsDENP.RowCount = intROWCount + 1

        'プログレスバーのセット
        CntFP.mcntFPintPbar(0) = intROWCount
        CntFP.mcntFPintPbar(1) = 0

        For intDispCNT = 0 To intROWCount
            '画面表示
            CntFP.mcntFPintPbar(1) = intDispCNT
            CntFP.cntsubFP_Disp(6)
            dtrData = mdtbData.Rows(intDispCNT)

            '店舗名称、伝票区分、伝票番号のセット
            If intDispCNT = 0 Then
                subUrtzm234_Display_Head(dtrData)
            End If

            'JAN
            MrsDENP(intDispCNT, "JAN").Value = Format(CLng(dtrData.Item("KYAKU")), "#############0")
            'JAN名称
            MrsDENP(intDispCNT, "JANNM").Value = CStr(dtrData.Item("KYAKUNM"))
            '数量
            MrsDENP(intDispCNT, "KOSU").Value = Format(CDec(dtrData.Item("KOSU")), "####,##0.00")
            dclKOSU = dclKOSU + CDec(dtrData.Item("KOSU"))
            '売価消費税額
            If CInt(dtrData.Item("TAXKUBN")) = 1 Then           '内・外・非課税区分
                ' Each label ends with an ideographic space, ChrW(&H3000), after the text.
                MrsDENP(intDispCNT, "DKEI").Value = " 内税" & ChrW(&H3000)
                '売価金額
                MrsDENP(intDispCNT, "UKIN").Value = Format(CInt(dtrData.Item("URKINS")), "####,##0")
                '売価消費税額
                MrsDENP(intDispCNT, "UKEI").Value = Format(CInt(dtrData.Item("URKEIS")), "###,###,##0")
                ' The total uses the same tax column the row displays, so txtCond7 matches the sum
                ' of the shown UKEI cells; for rows showing 80 and 120 it reads "200".
                dclUKEI = dclUKEI + CInt(dtrData.Item("URKEIS"))
                '値引金額
                MrsDENP(intDispCNT, "SUB2").Value = Format(CInt(dtrData.Item("NEBKS")), "###,###,##0")
            Else
                If CInt(dtrData.Item("TAXKUBN")) = 0 Then
                    MrsDENP(intDispCNT, "DKEI").Value = " 外税" & ChrW(&H3000)
                Else
                    MrsDENP(intDispCNT, "DKEI").Value = " 非課税" & ChrW(&H3000)
                End If
                '売価金額
                MrsDENP(intDispCNT, "UKIN").Value = Format(CInt(dtrData.Item("URKIN")), "####,##0")
                '売価消費税額
                MrsDENP(intDispCNT, "UKEI").Value = Format(CInt(dtrData.Item("URKEI")), "###,###,##0")
                dclUKEI = dclUKEI + CInt(dtrData.Item("URKEI"))
                '値引金額
                MrsDENP(intDispCNT, "SUB2").Value = Format(CInt(dtrData.Item("NEBK")), "###,###,##0")
            End If

        Next
        '数量
        txtCond5.Text = Format(dclKOSU, "#,##0.00")
        '売価消費税額
        txtCond7.Text = Format(dclUKEI, "#,##0")
        '画面表示
        MrsDENP.Visible = True
        MrsDENP.Focus()

        'プログレスバー非表示
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)
    End Sub

    Private Sub subUrtzm234_Display_Head(ByVal Row As DataRow)
        ' Besides the slip header, this shows the first row's JAN and name in txtCond1 and
        ' lblCond1_Nm, and the memo text from the D join in txtBIKO and txtBiko2.
        txtKUBN.Text = Fnc35KUBN_To_Name(CInt(Row.Item("KUBN")))
        '店舗名称、伝票区分、伝票番号のセット
        txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row.Item("TENPO")))    '店舗名称取得
        txtCond1.Text = Format(CLng(Row.Item("JAN")), "############0")
        lblCond1_Nm.Text = CStr(Row.Item("JANNM"))
        txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row.Item("TANTO")))
        txtBIKO.Text = CStr(Row.Item("MEMO1"))
        txtBiko2.Text = CStr(Row.Item("MEMO2"))
        txtCond2.Text = Format(CInt(Row.Item("REGNO")), "#####0")
        txtSDate.Text = Format(CInt(Row.Item("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row.Item("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub

    ''' <summary>
    ''' Selects by S_DATE and KYAKU instead of a single slip, so rows from several slips can come
    ''' back; ORDER BY DENP, GYO groups them per slip in line order.
    ''' </summary>
    Private Sub subUrtzm334_Make_SQL()

        '項目
        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS KYAKUNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TAXKUBN   ,0   ) AS TAXKUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKIN     ,0   ) AS URKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKINS    ,0   ) AS URKINS "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEI     ,0   ) AS URKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEIS    ,0   ) AS URKEIS "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBK      ,0   ) AS NEBK "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBKS     ,0   ) AS NEBKS "
        mstrSQL_From = " FROM  URTZM A , SYOHN B , KMF C , URTZT D "


        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.CCD    = C.CCD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.KYAKU  = " & glngInKYAKU
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE= 0 "
        ' The D conditions have no (+), so this is an inner join. An A row is returned only when D
        ' has a matching row with DKUBN 3 and DELDATE 0.
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = D.S_DATE "
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = D.TENPO "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = D.KUBN "
        mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = D.REGNO "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KYAKU  = D.KYAKU "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = D.DENP "
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = D.DKUBN "
        mstrSQL_Where = mstrSQL_Where & "   AND 0        = D.DELDATE "
        mstrSQL_Order = " ORDER BY A.DENP , A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

End Class
