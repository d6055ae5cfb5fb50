' Builds Oracle SELECT statements for three detail screens and fills the MrsDENP multi-row grid
' and the header text boxes from the rows those queries return. Each Make_SQL method overwrites
' the shared fields mstrSQL_Item, mstrSQL_From, mstrSQL_Where and mstrSQL_Order and joins them
' into mstrSQL, so only one query is held at a time and it must be run before another is built.
' The display methods read whatever rows mdtbData holds and take header fields from its first row
' only. They report progress through CntFP while the grid is hidden. Filter values come from the
' gintIn globals, which must be set before a Make_SQL call.
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "グローバル"

    '==================================================================================================
    '   変数定義
    '==================================================================================================

    '   SQL・SELECT文　項目
    '   SQL・SELECT文　項目部
    '   SQL・SELECT文　テーブル部
    '   SQL・SELECT文　条件部
    '   SQL・SELECT文　ソート順

    '==================================================================================================
    '　定数定義
    '==================================================================================================

#End Region

#Region "Urtzm334 得意先売上表示専用"

    ''' <summary>
    ''' Fills one grid row per mdtbData row and keeps running totals of quantity and sales amount,
    ''' which are written to txtCond5 and txtCond7 after the loop. Unlike subUrtzm34_Display, it
    ''' shows no error highlighting, department or special-sale marks.
    ''' </summary>
    Private Sub subUrtzm334_Display()

        Dim drDATA As DataRow
        Dim intRow As Integer
        Dim intRowMax As Integer
        Dim decTotalKosu As Decimal
        Dim decTotalSOUGK As Decimal

        ' With an empty table this is -1, so the grid gets zero rows, the loop never runs, no
        ' header is filled and the totals show 0.00 and 0.
        intRowMax = mdtbData.Rows.Count - 1
        ' Decimal accumulators keep fractional quantities exact; both must start at zero because
        ' the loop only adds to them.
        decTotalKosu = 0.0@
        decTotalSOUGK = 0.0@

        '-----------------------------------------------------------------------------
        'マルチROW設定処理
        '-----------------------------------------------------------------------------
        'ROW初期化
        Me.MrsDENP.Visible = False
        ' The message is cleared and the grid hidden before rows are written, so the user does not
        ' see the rows fill one by one.
        Me.CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)

        ' The grid is sized once up front so that every index from 0 to intRowMax can be addressed
        ' by MrsDENP(intRow, name) in the loop.
        Me.MrsDENP.RowCount() = intRowMax + 1
        ' Slot 0 holds the last index and slot 1 the current one, so progress runs from 0 to
        ' intRowMax; slot 0 is reset to 0 after the loop.
        Me.CntFP.mcntFPintPbar(0) = intRowMax
        Me.CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intRowMax
            '進捗状況表示
            Me.CntFP.mcntFPintPbar(1) = intRow
            Me.CntFP.cntsubFP_Disp(6)
            drDATA = mdtbData.Rows(intRow)
            'ヘッダー項目設定（１行目限定）
            If intRow = 0 Then
                Call subUrtzm334_Display_Head(drDATA)
            End If
            ' CLng rather than CInt lets codes wider than the Integer range through; the pattern
            ' prints digits without grouping and without padding, so 123 shows as "123".
            MrsDENP(intRow, "JAN").Value() = Format(CLng(drDATA("JAN")), "#############0")
            MrsDENP(intRow, "JANNM").Value() = CStr(drDATA("JANNM"))
            ' Quantity is kept as Decimal here with two decimals, so 2.5 shows as "2.50";
            ' subUrtzm34_Display converts the same column with CInt instead.
            MrsDENP(intRow, "KOSU").Value() = Format(CDec(drDATA("KOSU")), "####,##0.00")
            decTotalKosu = decTotalKosu + CDec(drDATA("KOSU"))
            '消費税刷新
            If CInt(drDATA("TAXKUBN")) = 1 Then
                MrsDENP(intRow, "DKEI").Value() = " 内税　"
                ' CInt throws OverflowException for amounts outside the Integer range and rounds
                ' fractions to the nearest integer, halves to even.
                MrsDENP(intRow, "UKIN").Value() = Format(CInt(drDATA("URKINS")), "####,##0")
                MrsDENP(intRow, "UKEI").Value() = Format(CInt(drDATA("URKEIS")), "###,###,##0")
                ' The total adds whichever amount column was displayed for that row, so with one
                ' row at TAXKUBN 1 and URKEIS 1080 and another at TAXKUBN 0 and URKEI 500,
                ' txtCond7 shows "1,580".
                decTotalSOUGK = decTotalSOUGK + CInt(drDATA("URKEIS"))
                MrsDENP(intRow, "SUB2").Value() = Format(CInt(drDATA("NEBKS")), "###,###,##0")
            Else
                MrsDENP(intRow, "UKIN").Value() = Format(CInt(drDATA("URKIN")), "####,##0")
                MrsDENP(intRow, "UKEI").Value() = Format(CInt(drDATA("URKEI")), "###,###,##0")
                decTotalSOUGK = decTotalSOUGK + CInt(drDATA("URKEI"))
                MrsDENP(intRow, "SUB1").Value() = Format(CInt(drDATA("DENP")), "0")
                MrsDENP(intRow, "SUB2").Value() = Format(CInt(drDATA("NEBK")), "###,###,##0")
            End If
        Next

        ' These boxes hold computed totals for this screen; subUrtzm34_Display_Head fills the same
        ' boxes from the DATA2 and DATA3 columns instead.
        txtCond5.Text = Format(decTotalKosu, "#,##0.00")
        txtCond7.Text = Format(decTotalSOUGK, "#,##0")
        '-----------------------------------------------------------------------------
        'マルチロー表示処理
        '-----------------------------------------------------------------------------
        Me.MrsDENP.Visible = True
        ' Focus is set only after the grid is visible again.
        Me.MrsDENP.Focus()

        Me.CntFP.mcntFPintPbar(0) = 0
        Me.CntFP.cntsubFP_Disp(6)

    End Sub

    ''' <summary>
    ''' Fills the header from the first data row; the customer code is taken from glngInKYAKU rather
    ''' than from the row, while the name comes from the row's KYAKUNM column.
    ''' </summary>
    Private Sub subUrtzm334_Display_Head(ByVal Row As DataRow)

        '取引区分
        Me.txtKUBN.Text() = Fnc35KUBN_To_Name(CInt(Row("KUBN")))
        '得意先コード
        Me.txtCond1.Text() = Format(glngInKYAKU, "############0")
        Me.lblCond1_Nm.Text() = CStr(Row("KYAKUNM"))
        '処理日 
        Me.txtSDate.Text() = Format(CInt(Row("SDATE")), "0000/00/00")

    End Sub


    ''' <summary>
    ''' Builds the detail query for one slip: URTZM lines outer-joined to the product and department
    ''' masters and inner-joined to URTZT, which must have a matching row with DKUBN 0. NVL gives
    ''' every column a 0 or space default, so the display code can convert fields with CInt, CLng
    ''' and CStr without null checks.
    ''' </summary>
    Private Sub subUrtzm34_Make_SQL()

        '-----------------------------------------------------------------------------
        '条件設定
        '-----------------------------------------------------------------------------
        'SELECT項目部
        mstrSQL_Item = " SELECT "
        ' The D columns repeat header values on every line; the display methods read them only
        ' from the first row.
        mstrSQL_Item = mstrSQL_Item & "  NVL(D.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.REGNO     ,0   ) AS REGNO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KYAKU     ,0   ) AS KYAKU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KYKSO     ,0   ) AS KYKSO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO1     ,' ' ) AS MEMO1 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO2     ,' ' ) AS MEMO2 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DATA2     ,0   ) AS DATA2 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DATA3     ,0   ) AS DATA3  "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TAXKUBN   ,0   ) AS  TAXKUBN "    '消費税刷新
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKIN     ,0   ) AS  URKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKINS    ,0   ) AS  URKINS "   '消費税刷新
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEI     ,0   ) AS  URKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEIS    ,0   ) AS  URKEIS "   '消費税刷新
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBK      ,0   ) AS  NEBK "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBKS     ,0   ) AS  NEBKS "    '消費税刷新
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TOKUBAI   ,0   ) AS  TOKUBAI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        ' Old comma-join syntax; the Oracle (+) markers in the WHERE part make B and C outer
        ' joins, while D has none and is an inner join.
        mstrSQL_From = " FROM  URTZM A , SYOHN B , BUMON C , URTZT D "
        '  2)WHERE句の設定 
        '会社区分設定
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        '変更対応中でないものを抽出
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN ( 0,99999999 ) "
        '行数０以外を抽出
        mstrSQL_Where = mstrSQL_Where & "   AND A.BGYO    = 0 "
        '商品マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is 0 the product name is looked up per store; any other value
        ' matches only product rows whose TENPO is 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        '部門マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        ' Values are concatenated into the text as numbers, so every gintIn global must be set
        ' before this call.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        '店舗 
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        '取引区分
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        '受領書 
        mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = " & gintInREGNO
        '伝票番号 
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp
        '取引先マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND D.KAISYA = A.KAISYA "
        ' D is matched on all six key columns of A so that each line joins to a single header row
        ' of the same slip.
        mstrSQL_Where = mstrSQL_Where & "   AND D.S_DATE = A.S_DATE "
        mstrSQL_Where = mstrSQL_Where & "   AND D.TENPO  = A.TENPO "
        mstrSQL_Where = mstrSQL_Where & "   AND D.KUBN   = A.KUBN "
        mstrSQL_Where = mstrSQL_Where & "   AND D.REGNO  = A.REGNO "
        mstrSQL_Where = mstrSQL_Where & "   AND D.DENP   = A.DENP "


        '残高区分
        mstrSQL_Where = mstrSQL_Where & "   AND D.DKUBN  = 0 "
        '変更対応中でないものを抽出
        mstrSQL_Where = mstrSQL_Where & "   AND D.DELDATE IN ( 0,99999999 ) "
        ' Lines are returned in GYO order, which becomes the grid row order.
        mstrSQL_Order = " ORDER BY A.GYO "

        ' The four parts are kept as separate fields and also joined here, so later code may read
        ' either the parts or the full statement.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Builds a second query over URTZT alone for the same slip key, returning the rows whose DKUBN
    ''' is between 1 and 10 with two names from SNAME. It overwrites the same shared SQL fields as
    ''' subUrtzm34_Make_SQL, so the slip query must already have run.
    ''' </summary>
    Private Sub subUrtzm34_Make_SQL_Tender()

        '-----------------------------------------------------------------------------
        '条件設定
        '-----------------------------------------------------------------------------
        'SELECT項目部
        mstrSQL_Item = " SELECT "
        ' DKUBN is returned as KEI, and the two SNAME lookups supply KEINM for it and CREJITNM for
        ' DATA3.
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.DKUBN     ,0   ) AS KEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA1     ,0   ) AS KINGAKU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA3     ,0   ) AS CREJIT "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA4     ,0   ) AS KAISU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS KEINM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS CREJITNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        ' SNAME is joined twice under aliases B and C, each restricted to a different MAIN value,
        ' so one table supplies both names.
        mstrSQL_From = " FROM  URTZT A , SNAME B , SNAME C  "
        '  2)WHERE句の設定 
        '会社区分設定
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        '変更対応中でないものを抽出
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN ( 0,99999999 ) "
        '売上残高区分から返品残高区分までを抽出
        mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN BETWEEN  1 AND 10 "
        '処理日 
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        '店舗 
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        '取引区分
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        '受領書 
        mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = " & gintInREGNO
        '伝票番号 
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp
        '区分マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The constant 7 on the left of the (+) keeps the join outer: a row with no SNAME match
        ' for that MAIN still appears with KEINM set to a space.
        mstrSQL_Where = mstrSQL_Where & "   AND 7        = B.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN  = B.SUB(+) "
        'クレジットマスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 1        = C.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DATA3  = C.SUB(+) "
        ' Sorting by DKUBN first groups rows of the same kind, with GYO ordering within each
        ' group.
        mstrSQL_Order = " ORDER BY A.DKUBN , A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

#End Region

#Region "Urtzm34 得意先売上表示専用"

    ''' <summary>
    ''' Fills the grid from the rows of subUrtzm34_Make_SQL, highlights rows whose DELDATE is
    ''' 99999999, and sets the F-key state after the grid is shown.
    ''' </summary>
    Private Sub subUrtzm34_Display()

        Dim drDATA As DataRow
        Dim intRow As Integer
        Dim intRowMax As Integer
        Dim i As Integer

        ' An empty table gives -1, so no rows and no header are written, but the search key is
        ' still set at the end.
        intRowMax = mdtbData.Rows.Count - 1
        '-----------------------------------------------------------------------------
        'マルチROW設定処理
        '-----------------------------------------------------------------------------
        'ROW初期化
        Me.MrsDENP.Visible = False
        Me.CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)

        Me.MrsDENP.RowCount() = intRowMax + 1
        Me.CntFP.mcntFPintPbar(0) = intRowMax
        Me.CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intRowMax

            '進捗状況表示
            Me.CntFP.mcntFPintPbar(1) = intRow
            Me.CntFP.cntsubFP_Disp(6)
            drDATA = mdtbData.Rows(intRow)

            'ヘッダー項目設定（１行目限定）
            If intRow = 0 Then
                Call subUrtzm34_Display_Head(drDATA)
            End If
            ' The query admits DELDATE 0 and 99999999; only the second is marked, with a gradient
            ' on cells 0 to 12, the text "エラー" in D1 and orange on thirteen named cells.
            If CInt(drDATA("DELDATE")) = 99999999 Then

                For i = 0 To 12

                    MrsDENP.Rows(intRow).Cells(i).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                Next
                ' D1 gets its text only on flagged rows, so on other rows it holds no value from
                ' this loop.
                MrsDENP(intRow, "D1").Value() = "エラー"
                MrsDENP(intRow, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft

                MrsDENP(intRow, "JAN").style.BackColor = Color.Orange
                MrsDENP(intRow, "JANNM").style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMON").style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMONNM").style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB1").style.BackColor = Color.Orange
                MrsDENP(intRow, "D1").style.BackColor = Color.Orange
                MrsDENP(intRow, "D2").style.BackColor = Color.Orange
                MrsDENP(intRow, "KOSU").style.BackColor = Color.Orange
                MrsDENP(intRow, "DKIN").style.BackColor = Color.Orange
                MrsDENP(intRow, "DKEI").style.BackColor = Color.Orange
                MrsDENP(intRow, "UKIN").style.BackColor = Color.Orange
                MrsDENP(intRow, "UKEI").style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB2").style.BackColor = Color.Orange

            End If
            ' Values are written for every row whether flagged or not, so flagged rows still show
            ' their data under the orange background.
            MrsDENP(intRow, "JAN").Value() = Format(CLng(drDATA("JAN")), "#############0")
            MrsDENP(intRow, "JANNM").Value() = CStr(drDATA("JANNM"))
            MrsDENP(intRow, "BUMON").Value() = Format(CInt(drDATA("BUMON")), "###0")
            MrsDENP(intRow, "BUMONNM").Value() = CStr(drDATA("BUMONNM"))
            ' Any non-zero TOKUBAI writes a label into SUB1; with 0 the cell is left without a
            ' value from this loop.
            If CInt(drDATA("TOKUBAI")) <> 0 Then
                MrsDENP(intRow, "SUB1").Value() = " 特 売 "
            End If
            ' CInt rounds a fractional quantity to the nearest integer with halves to even, so 2.5
            ' shows as "2" and 3.5 as "4".
            MrsDENP(intRow, "KOSU").Value() = Format(CInt(drDATA("KOSU")), "####,##0")
            '消費税刷新
            If CInt(drDATA("TAXKUBN")) = 1 Then
                MrsDENP(intRow, "DKEI").Value() = " 内税　"
                MrsDENP(intRow, "UKIN").Value() = Format(CInt(drDATA("URKINS")), "####,##0")
                MrsDENP(intRow, "UKEI").Value() = Format(CInt(drDATA("URKEIS")), "###,###,##0")
                MrsDENP(intRow, "SUB2").Value() = Format(CInt(drDATA("NEBKS")), "###,###,##0")
            Else
                If CInt(drDATA("TAXKUBN")) = 0 Then
                    MrsDENP(intRow, "DKEI").Value() = " 外税　"
                Else
                    MrsDENP(intRow, "DKEI").Value() = " 非課税　"
                End If

                MrsDENP(intRow, "UKIN").Value() = Format(CInt(drDATA("URKIN")), "####,##0")
                MrsDENP(intRow, "UKEI").Value() = Format(CInt(drDATA("URKEI")), "###,###,##0")
                MrsDENP(intRow, "SUB2").Value() = Format(CInt(drDATA("NEBK")), "###,###,##0")
            End If
        Next

        '-----------------------------------------------------------------------------
        'マルチロー表示処理
        '-----------------------------------------------------------------------------
        Me.MrsDENP.Visible = True
        Me.MrsDENP.Focus()

        Me.CntFP.mcntFPintPbar(0) = 0
        Me.CntFP.cntsubFP_Disp(6)

        ' The search flag is set and then applied through subFkey_Function, in that order, once
        ' the grid is filled.
        Fkey(C_検索) = True
        subFkey_Function()

    End Sub

    ''' <summary>
    ''' Sets the header fields from the first row; the customer name is not read from the row but
    ''' looked up through gobjKmf.
    ''' </summary>
    Private Sub subUrtzm34_Display_Head(ByVal Row As DataRow)

        '取引区分
        Me.txtKUBN.Text() = Fnc35KUBN_To_Name(CInt(Row("KUBN")))
        '店舗
        Me.txtTenpo.Text() = Format(CInt(Row("TENPO")), "###0")
        ' Store, customer and staff names each come from a lookup keyed by the code in the row.
        Me.lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        '得意先コード
        Me.txtCond1.Text() = Format(CLng(Row("KYAKU")), "############0")

        ' mintKaisya and mlngCd must be assigned before fncKmf_Check runs, because mstrKmf_Name is
        ' read right after that call.
        With gobjKmf
            .mintKaisya = gintInKaisya
            .mlngCd = CLng(Row("KYAKU"))
            .fncKmf_Check()
            Me.lblCond1_Nm.Text() = .mstrKmf_Name
        End With
        '担当者コード
        Me.txtTANTO.Text() = Format(CInt(Row("TANTO")), "############0")
        Me.lblTanto_Nm.Text() = FncTANTO_Get(CInt(Row("TANTO")))
        '備考
        Me.txtBIKO.Text() = CStr(Row("MEMO1"))
        Me.txtBiko2.Text() = CStr(Row("MEMO2"))
        'レジスターＮＯ 
        Me.txtCond2.Text() = Format(CInt(Row("REGNO")), "#####0")
        '行数 
        Me.txtCond3.Text() = Format(CInt(Row("KYKSO")), "#####0")
        '処理日 
        Me.txtSDate.Text() = Format(CInt(Row("SDATE")), "0000/00/00")
        '伝票日付 
        Me.txtDDate.Text() = Format(CInt(Row("DDATE")), "0000/00/00")
        '売上伝票番号 
        Me.txtDenp.Text() = Format(CInt(Row("DENP")), "#######0")
        '売上合計
        Me.txtCond5.Text() = Format(CInt(Row("DATA2")), "###,###,##0")
        '内税売上合計
        Me.txtCond7.Text() = Format(CInt(Row("DATA3")), "###,###,##0")

    End Sub

    ''' <summary>
    ''' Maps the four KUBN codes 1 to 4 to labels; any other value, including the 0 that NVL
    ''' supplies for a null, returns a single space.
    ''' </summary>
    Private Function Fnc35KUBN_To_Name(ByVal intKubn As Integer) As String

        Fnc35KUBN_To_Name = " "

        Select Case intKubn
            Case 1
                Fnc35KUBN_To_Name = "売上"
            Case 2
                Fnc35KUBN_To_Name = "返品"
            Case 3
                Fnc35KUBN_To_Name = "売上取消"
            Case 4
                Fnc35KUBN_To_Name = "返品取消"
        End Select
    End Function

    ''' <summary>
    ''' Looks up a name in gdtbSIIRE by primary key; Rows.Find needs that table to have a primary
    ''' key set. A missing row gives an empty string, and a found name is cut to its first 20
    ''' characters.
    ''' </summary>
    Private Function FncSIIRE_Get(ByVal intSIIRE As Integer) As String

        Dim drDATA As DataRow
        drDATA = gdtbSIIRE.Rows.Find(intSIIRE)

        If drDATA Is Nothing Then
            FncSIIRE_Get = ""
        Else
            FncSIIRE_Get = Mid(CStr(drDATA("NM")), 1, 20)
        End If


    End Function

#End Region

#Region "商品組替８１ 商品組替専用"

    ''' <summary>
    ''' Builds the detail query for one entry of IDOTZ, keyed by store, date, KUBN and SEQ instead
    ''' of REGNO and DENP, with product, department and SNAME names outer-joined. It clears mstrSQL
    ''' first and then rebuilds every shared part, like the other Make_SQL methods.
    ''' </summary>
    Private Sub sub商品組替81_Make_SQL()

        '-----------------------------------------------------------------------------
        '条件設定
        '-----------------------------------------------------------------------------
        mstrSQL = ""
        'SELECT項目部
        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.FRKUBN    ,0   ) AS FRKUBN "
        ' FRKUBNNM comes from SNAME rows whose MAIN is 9, matched on FRKUBN.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS FRKUBNNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE    ,0   ) AS  DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , SNAME E "
        '  2)WHERE句の設定 
        '会社区分設定
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        '変更対応中でないものを抽出
        mstrSQL_Where = mstrSQL_Where & "   AND ( A.DELDATE = 0 OR A.DELDATE = 99999999 )"
        '行数０以外を抽出
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        '商品マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' Same product-store rule as subUrtzm34_Make_SQL: 0 joins by the row's store, any other
        ' value joins product rows with TENPO 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        '部門マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        '商品組替見出理由マスタ結合
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        ' The constant 9 sits on the left of the (+) so that a missing SNAME row still returns the
        ' IDOTZ line, with a space for FRKUBNNM.
        mstrSQL_Where = mstrSQL_Where & "   AND 9        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.FRKUBN = E.SUB(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        '店舗 
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        '取引区分
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        '商品組替番号 
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ
        ' Lines come back in GYO order, which fixes the order in which a display loop places them
        ' in the grid.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

#End Region

End Class
