' Fills the MultiRow grid MrsDENP and the header text boxes for two slip types (stock regrouping
' 8-1 and receivable payment 40), builds the SQL text for the payment slip, and sets up grid
' templates and column captions for several other slip types. Each display routine walks mdtbData
' row by row. It passes the first row to its _Head routine, formats every row into named cells,
' and reports progress through the CntFP fields. The name lookups read in-memory master tables,
' and the payment query wraps its columns in NVL so the display code can cast them. The _Name_Disp
' routines all follow one pattern: new template, subALL_Set, hide some label/text pairs, then
' write header captions from a strEL array.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow

Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "＊＊刷入＊＊"
    '***************************************
    '      在庫情報に商品組替 ＝ 8-1      *
    '       表示編集SUBルーチン           *
    '   07/10/12                       *
    '***************************************
    Private Sub sub商品組替81_Display()
        Dim dtw行_Item As DataRow
        Dim intW行_Cnt As Integer
        Dim intRecordCount As Integer
        Dim i As Integer


        ' This is the last row index, not the count. With 5 rows it is 4 and the loop runs 0 to 4.
        ' With no rows it is -1, so the grid gets zero rows, the loop body never runs and the
        ' header boxes keep their previous text.
        intRecordCount = mdtbData.Rows.Count - 1

        '-- Flick制御
        MrsDENP.Visible = False
        '------------------------

        'コントロールフィールド初期化
        CntFP.mcntFPstrMsg = ""
        ' The total in mcntFPintPbar(0) is the last index and (1) is the current index, which each
        ' call with 6 inside the loop shows.
        Call CntFP.cntsubFP_Disp(5)                               ' スターテスパーの値を設定
        ' The grid is sized once before the loop, so every MrsDENP(row, column) written below
        ' already exists.
        MrsDENP.RowCount = intRecordCount + 1               ' 行数を変数にセット
        CntFP.mcntFPintPbar(0) = intRecordCount
        CntFP.mcntFPintPbar(1) = 0

        '--------------------------------------------------------------------------
        '  明細表示ロジック
        '--------------------------------------------------------------------------
        For intW行_Cnt = 0 To intRecordCount

            '表示用
            CntFP.mcntFPintPbar(1) = intW行_Cnt
            Call CntFP.cntsubFP_Disp(6)

            dtw行_Item = mdtbData.Rows.Item(intW行_Cnt)

            'ヘッダー部のセット
            If intW行_Cnt = 0 Then
                ' Only the first row feeds the header text boxes; later rows are not compared with
                ' it.
                Call sub商品組替81_Display_Head(dtw行_Item)
            End If
            ' A DELDATE of 99999999 flags the row: D1 gets the error text, the row's cells get a
            ' horizontal gradient and the listed columns turn orange. Other rows get no styling
            ' here and leave D1 unset.
            If CInt(dtw行_Item("DELDATE")) = 99999999 Then
                MrsDENP(intW行_Cnt, "D1").Value = "エラー"
                MrsDENP(intW行_Cnt, "D1").Style.TextAlign = MultiRowContentAlignment.MiddleLeft

                ' Gradient is applied to cells 0 through 12 inclusive.
                For i = 0 To 12
                    MrsDENP.Rows(intW行_Cnt).Cells(i).Style.GradientStyle = GradientStyle.Horizontal
                Next
                MrsDENP(intW行_Cnt, "JAN").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "JANNM").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "BUMON").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "BUMONNM").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "SUB1").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "D1").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "D2").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KOSU").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "DKIN").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "DKEI").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "UKIN").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "UKEI").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "SUB2").Style.BackColor = Color.Orange
            End If
            ' CLng is used because a 13-digit code such as 1234567890123 is beyond Integer range;
            ' the mask prints it without grouping or padding.
            MrsDENP(intW行_Cnt, "JAN").Value = Format$(CLng(dtw行_Item("JAN")), "#############0")
            MrsDENP(intW行_Cnt, "JANNM").Value = CStr(dtw行_Item("JANNM"))
            MrsDENP(intW行_Cnt, "BUMON").Value = Format$(CInt(dtw行_Item("BUMON")), "###0")
            MrsDENP(intW行_Cnt, "BUMONNM").Value = CStr(dtw行_Item("BUMONNM"))
            ' These values go through CInt, so each must fit in Integer. The comma masks show
            ' 1234567 as 1,234,567 and 0 as 0.
            MrsDENP(intW行_Cnt, "KOSU").Value = Format$(CInt(dtw行_Item("KOSU")), "####,##0")
            MrsDENP(intW行_Cnt, "DKIN").Value = Format$(CInt(dtw行_Item("DKIN")), "####,##0")
            MrsDENP(intW行_Cnt, "DKEI").Value = Format$(CInt(dtw行_Item("DKEI")), "####,###,##0")
            MrsDENP(intW行_Cnt, "UKIN").Value = Format$(CInt(dtw行_Item("UKIN")), "####,##0")
            MrsDENP(intW行_Cnt, "UKEI").Value = Format$(CInt(dtw行_Item("UKEI")), "####,###,##0")
            MrsDENP(intW行_Cnt, "D2").Style.TextAlign = MultiRowContentAlignment.MiddleLeft


            '区分表記
            If intW行_Cnt > 0 Then
                ' Rows after the first show only an arrow marker for KUBN 11 or 12, while the
                ' first row shows the word; any other KUBN leaves D2 empty.
                Select Case CInt(dtw行_Item("KUBN"))
                    Case 11
                        MrsDENP(intW行_Cnt, "D2").Value = "↓↓↓↓↓"
                    Case 12
                        MrsDENP(intW行_Cnt, "D2").Value = "↑↑↑↑↑"
                End Select
            Else
                Select Case CInt(dtw行_Item("KUBN"))
                    Case 11
                        MrsDENP(intW行_Cnt, "D2").Value = "商品分解"
                    Case 12
                        MrsDENP(intW行_Cnt, "D2").Value = "商品統合"
                End Select
            End If
        Next

        '-- Flick制御
        MrsDENP.Visible = True
        ' The grid is shown again and focused only after every row is written, so the fill is not
        ' drawn row by row.
        MrsDENP.Focus()
        '------------------------

        CntFP.mcntFPintPbar(0) = 0
        ' After the loop the total is zeroed and shown once more with the same call as inside the
        ' loop.
        Call CntFP.cntsubFP_Disp(6)

    End Sub
    '***************************************
    '      在庫情報に商品組替 ＝ 8-1       *
    '       ヘッダー部表示                *
    '   07/10/12                       *
    '***************************************
    Private Sub sub商品組替81_Display_Head(ByVal Row As DataRow)
        txtKUBN.Text = "商品組替"
        ' txtCond1 is written only for KUBN 11 and 12; any other value leaves its earlier text.
        Select Case CInt(Row("KUBN"))
            Case 11
                txtCond1.Text = "商品分解"
            Case 12
                txtCond1.Text = "商品統合"
        End Select
        txtTenpo.Text = Format$(CInt(Row("TENPO")), "###0")
        ' Store and staff names come from the lookup functions below; an unknown code gives an
        ' empty label.
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        txtTANTO.Text = Format$(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        txtBIKO.Text = CStr(Row("MEMO"))
        ' SDATE is an eight-digit number split by the mask, so 12345678 shows as 1234/56/78.
        txtSDate.Text = Format$(CInt(Row("SDATE")), "0000/00/00")
        txtDenp.Text = Format$(CInt(Row("DENP")), "#######0")
    End Sub

    '***************************************
    '   売掛入金 ＝ 40                    *
    '   SQL文作成 SUBルーチン              *
    '***************************************
    Private Sub sub売掛入金40_Make_SQL()
        ' mstrSQL is cleared first, so no earlier query remains in it before the final
        ' concatenation.
        mstrSQL = ""
        mstrSQL_Item = " SELECT "
        ' Every column is wrapped in NVL so a null becomes 0 or a single space. The display
        ' routine casts with CInt and CStr, and those fail on DBNull.
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KYAKU     ,0   ) AS KYAKU "
        ' DKUBN is returned under the alias KAMOKU, which is the name the display routine reads.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKUBN     ,0   ) AS KAMOKU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS KAMOKUNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA1     ,0   ) AS KEI3 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO1     ,' ' ) AS BIKOU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        ' SNAME is joined in Oracle outer-join form. Each (+) keeps the URTZT row when no name
        ' matches, and KAMOKUNM then falls back to a space.
        mstrSQL_From = " FROM  URTZT A , SNAME B "

        ' The company, date, store and slip number are written as literal numbers from global
        ' integers, along with the fixed KUBN 30.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Both DELDATE 0 and 99999999 are kept, so flagged rows still come back and the display
        ' routine paints them orange.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN ( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE  = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = 30 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The constant MAIN 2 is part of the outer join, so rows with no name entry are still
        ' returned.
        mstrSQL_Where = mstrSQL_Where & "   AND 2        = B.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN  = B.SUB(+) "

        ' Ordering by GYO puts the slip's first line in row 0, which is the row the display
        ' routine uses for the header.
        mstrSQL_Order = " ORDER BY A.GYO "


        ' The parts stay in their own fields, and mstrSQL is their concatenation in clause order.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    '***************************************
    '   売掛入金 ＝ 40                    *
    '       表示編集SUBルーチン           *
    '***************************************
    Private Sub sub売掛入金40_Display()
        Dim dtw行_Item As DataRow
        Dim intW行_Cnt As Integer
        Dim intRecordCount As Integer
        Dim i As Integer


        ' Uses the same sizing and progress pattern as the regrouping display. With no rows the
        ' loop is skipped and the header is not filled.
        intRecordCount = mdtbData.Rows.Count - 1

        '-- Flick制御
        MrsDENP.Visible = False
        '------------------------

        'コントロールフィールド初期化
        CntFP.mcntFPstrMsg = ""
        Call CntFP.cntsubFP_Disp(5)                               ' スターテスパーの値を設定
        MrsDENP.RowCount = intRecordCount + 1               ' 行数を変数にセット
        CntFP.mcntFPintPbar(0) = intRecordCount
        CntFP.mcntFPintPbar(1) = 0
        '--------------------------------------------------------------------------
        '  明細表示ロジック
        '--------------------------------------------------------------------------
        For intW行_Cnt = 0 To intRecordCount

            '表示用
            CntFP.mcntFPintPbar(1) = intW行_Cnt
            Call CntFP.cntsubFP_Disp(6)

            dtw行_Item = mdtbData.Rows.Item(intW行_Cnt)
            ' Here the error styling comes before the header and the values, and covers cells 0 to
            ' 7 and the eight listed columns. SIIRE gets no value except this error text.
            If CInt(dtw行_Item("DELDATE")) = 99999999 Then
                MrsDENP(intW行_Cnt, "SIIRE").Value = "エラー"
                MrsDENP(intW行_Cnt, "SIIRE").Style.TextAlign = MultiRowContentAlignment.MiddleLeft

                For i = 0 To 7
                    MrsDENP.Rows(intW行_Cnt).Cells(i).Style.GradientStyle = GradientStyle.Horizontal
                Next
                MrsDENP(intW行_Cnt, "SIIRE").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "SIIRENM").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KAMOKU").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KAMOKUNM").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "BIKOU").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KEI1").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KEI2").Style.BackColor = Color.Orange
                MrsDENP(intW行_Cnt, "KEI3").Style.BackColor = Color.Orange
            End If

            'ヘッダー部のセット
            If intW行_Cnt = 0 Then
                ' The header is filled from the first row, after that row's error styling.
                Call sub売掛入金40_Display_Head(dtw行_Item)
            End If
            ' SIIRENM, KEI1 and KEI2 are blanked on every row; only KEI3 carries an amount, taken
            ' from DATA1.
            MrsDENP(intW行_Cnt, "SIIRENM").Value = ""

            ' The mask #0 prints the code without padding, so 5 shows as 5 and 12 as 12.
            MrsDENP(intW行_Cnt, "KAMOKU").Value = Format$(CInt(dtw行_Item("KAMOKU")), "#0")
            MrsDENP(intW行_Cnt, "KAMOKUNM").Value = CStr(dtw行_Item("KAMOKUNM"))
            MrsDENP(intW行_Cnt, "BIKOU").Value = CStr(dtw行_Item("BIKOU"))
            MrsDENP(intW行_Cnt, "KEI1").Value = ""
            MrsDENP(intW行_Cnt, "KEI2").Value = ""
            MrsDENP(intW行_Cnt, "KEI3").Value = Format$(CInt(dtw行_Item("KEI3")), "####,###,##0")

        Next

        '-- Flick制御
        MrsDENP.Visible = True
        MrsDENP.Focus()
        '------------------------

        CntFP.mcntFPintPbar(0) = 0
        Call CntFP.cntsubFP_Disp(6)

    End Sub
    '***************************************
    '   売掛入金 40                  *
    '   ヘッダー部表示                *
    '***************************************
    Private Sub sub売掛入金40_Display_Head(ByVal Row As DataRow)

        txtKUBN.Text = "売掛入金"
        txtTenpo.Text = Format$(CInt(Row("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        ' KYAKU is read with CLng for both the shown code and the lookup, so a code beyond Integer
        ' range does not overflow.
        txtCond1.Text = Format$(CLng(Row("KYAKU")), "############0")
        ' gobjKmf is shared. Company and code must be set before fncKmf_Check, and mstrKmf_Name is
        ' read only after it, so these steps must stay in this order.
        With gobjKmf
            .mintKaisya = gintInKaisya
            .mlngCd = CLng(Row("KYAKU"))
            Call .fncKmf_Check()
            lblCond1_Nm.Text = .mstrKmf_Name
        End With

        txtTANTO.Text = Format$(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))

        txtSDate.Text = Format$(CInt(Row("SDATE")), "0000/00/00")
        txtDenp.Text = Format$(CInt(Row("DENP")), "#######0")

    End Sub



    '店舗マスタより検保した”店舗名称”をセットする
    '------------------------------------------------------------------------------------
    Private Function fncTENPO_Get(ByVal intTENPO As Integer) As String
        Dim drwTENPO As DataRow

        ' Rows.Find searches on the table's primary key, so gdtbTENPO needs one on the store code.
        ' A code that is not found gives Nothing and an empty name.
        drwTENPO = gdtbTENPO.Rows.Find(intTENPO)
        If drwTENPO Is Nothing Then
            Return ""
        End If

        ' Mid$ from position 1 with length 20 keeps at most 20 characters: a 25-character name
        ' loses its last 5, and a shorter name comes back whole.
        Return Mid$(CStr(drwTENPO("NM")), 1, 20)

    End Function
    '担当マスタより検保した”担当名称”をセットする
    '------------------------------------------------------------------------------------
    Private Function FncTANTO_Get(ByVal lngTANTO As Long) As String
        Dim drwTantoM As DataRow

        ' Same lookup against gdtbTANTO. Callers pass a CInt value, which widens to Long here.
        drwTantoM = gdtbTANTO.Rows.Find(lngTANTO)
        If drwTantoM Is Nothing Then
            Return ""
        End If

        Return Mid$(CStr(drwTantoM("NM")), 1, 20)

    End Function

#End Region


#Region "＊＊Template＊＊"
    '***************************************
    '   発注情報 = 33                     *
    '   項目名 セット SUBルーチン          *
    '   07/05/30                       *
    '***************************************
    Private Sub subHatyu33_Name_Disp()
        Dim intWK As Integer

        ' A new template is assigned first because the captions written below go to the column
        ' header of the current template.
        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.商品発注33)

        ' The label and text arrays are indexed from 1. This routine hides pairs 6 to 8 and 13 to
        ' 15; the other pairs keep whatever state subALL_Set left.
        For intWK = 1 To 15
            Select Case intWK
                Case 6, 7, 8, 13, 14, 15
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next


        For intWK = 0 To 15

            ' Header cells run from 0 to 15, so strEL_33 needs at least 16 entries.
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_33(intWK)

        Next


        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

    End Sub

    '***************************************
    '   売上情報 = 34                     *
    '   項目名 セット SUBルーチン          *
    '   07/05/30                       *
    '***************************************
    Private Sub subUrtzm34_Name_Disp()
        Dim intWK As Integer


        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.売上掛売34)
        ' For sales slips only pairs 8 and 14 are hidden.
        For intWK = 1 To 15
            Select Case intWK
                Case 8, 14
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True
        For intWK = 0 To 15

            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_34(intWK)

        Next


    End Sub

    '***************************************
    '   売上情報(２・３行) = 34            *
    '   項目名 セット SUBルーチン          *
    '   07/05/30                       *
    '***************************************
    Private Sub subUrtzm234_Name_Disp()
        Dim intWK As Integer
        ' The loop below writes all 16 standard sales captions first, and the overrides after it
        ' replace cells 0, 1, 4, 5 and 7, so the overrides must stay after the loop.
        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.売上掛売34)
        '名称マスターの表示
        For intWK = 1 To 15
            Select Case intWK
                Case 8, 14
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True
        ' The third condition pair is hidden as well, and lblCond1 is relabelled for this variant.
        lblCond3.Visible = False
        txtCond3.Visible = False
        '項目名の表示
        lblCond1.Text = "商品 :"
        ' The name label is widened to 348 for the longer name shown beside condition 1.
        lblCond1_Nm.Width = 348
        For intWK = 0 To 15
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_34(intWK)
        Next
        MrsDENP.ColumnHeaders(0).Cells(0).Value = "顧客"
        MrsDENP.ColumnHeaders(0).Cells(1).Value = "顧客名称"
        MrsDENP.ColumnHeaders(0).Cells(4).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(5).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(7).Value = ""
    End Sub

    '***************************************
    '   売上情報(２・３・４行) = 34        *
    '   項目名 セット SUBルーチン          *
    '   07/05/30                       *
    '***************************************
    Private Sub subUrtzm334_Name_Disp()
        Dim intWK As Integer
        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.売上掛売34)

        '名称マスターの非表示
        For intWK = 1 To 15
            ' Unlike the other routines, this loop sets every pair: 1, 3, 10, 13 and 15 are shown
            ' and all others are hidden, so the result does not depend on what subALL_Set left.
            Select Case intWK
                Case 1, 3, 10, 13, 15
                    mudtlblArray(intWK).Visible = True
                    mudttxtArray(intWK).Visible = True
                Case Else
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        ' The store and staff name labels are hidden, while lblCond1_Nm is only widened.
        lblTenpo_Nm.Visible = False
        lblTanto_Nm.Visible = False
        '項目名の表示
        lblCond1.Text = "顧客 :"
        lblCond1_Nm.Width = 348
        For intWK = 0 To 15
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_34(intWK)
        Next
        MrsDENP.ColumnHeaders(0).Cells(0).Value = "商品"
        MrsDENP.ColumnHeaders(0).Cells(1).Value = "商品名称"
        MrsDENP.ColumnHeaders(0).Cells(4).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(5).Value = ""
        ' Cell 7 is renamed and cell 8 is blanked, on top of the captions from strEL_34.
        MrsDENP.ColumnHeaders(0).Cells(7).Value = "伝票番号"
        MrsDENP.ColumnHeaders(0).Cells(8).Value = ""
    End Sub
    '***************************************
    '   仕入情報 = 36                     *
    '   項目名 セット SUBルーチン          *
    '   07/10/01                       *
    '***************************************
    Private Sub subSitzm36_Name_Disp()
        Dim intWK As Integer

        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.仕入掛入36)
        '名称マスターの非表示
        For intWK = 1 To 15
            ' The purchase layout hides only pair 9.
            Select Case intWK
                Case 9
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True
        For intWK = 0 To 15
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_36(intWK)
        Next

    End Sub

    '***************************************
    '   仕入情報(２・３行) = 36           *
    '   項目名 セット SUBルーチン          *
    '   07/10/01                       *
    '***************************************
    Private Sub subSitzm236_Name_Disp()
        Dim intWK As Integer
        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.仕入掛入36)
        '名称マスターの非表示
        For intWK = 1 To 15
            Select Case intWK
                Case 9
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        lblTenpo_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '項目名の表示
        lblCond1.Visible = False
        txtCond1.Visible = False
        lblCond1_Nm.Visible = False
        lblCond2.Visible = False
        txtCond2.Visible = False
        lblCond3.Visible = False
        txtCond3.Visible = False
        lblCond4.Visible = False
        txtCond4.Visible = False
        lblBiko.Visible = False
        txtBIKO.Visible = False
        lblSDate.Visible = False
        txtSDate.Visible = False
        lblDDate.Visible = False
        txtDDate.Visible = False
        lblCond7.Visible = False
        txtCond7.Visible = False

        For intWK = 0 To 15
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_36(intWK)
        Next
        ' The overrides replace most of the strEL_36 captions and blank cells 7, 8, 9 and 13; they
        ' must follow the loop that writes the standard captions.
        MrsDENP.ColumnHeaders(0).Cells(0).Value = "仕入番号"
        MrsDENP.ColumnHeaders(0).Cells(1).Value = "品　名"
        MrsDENP.ColumnHeaders(0).Cells(4).Value = "仕入先"
        MrsDENP.ColumnHeaders(0).Cells(5).Value = "仕入先名称"
        MrsDENP.ColumnHeaders(0).Cells(7).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(8).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(9).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(10).Value = "仕入個数"
        MrsDENP.ColumnHeaders(0).Cells(11).Value = "単価"
        MrsDENP.ColumnHeaders(0).Cells(12).Value = "仕入金額"
        MrsDENP.ColumnHeaders(0).Cells(13).Value = ""
        MrsDENP.ColumnHeaders(0).Cells(14).Value = "着日"
        MrsDENP.ColumnHeaders(0).Cells(15).Value = "確定日"
    End Sub

    '***************************************
    '   仕入情報(２・３・６行) = 36        *
    '   項目名 セット SUBルーチン          *
    '   07/10/15                       *
    '***************************************
    Private Sub subSitzm336_Name_Disp()
        Dim intWK As Integer

        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.仕入掛入36)
        ' Instead of hiding pair 9, this variant keeps it and renames its label; no pairs are
        ' hidden here.
        mudtlblArray(9).Text = "品 番"
        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        For intWK = 0 To 15
            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_36(intWK)
        Next

    End Sub

    '***************************************
    '   移動情報(調達:01) = 38            *
    '   項目名 セット SUBルーチン          *
    '   07/06/21                       *
    '***************************************
    Private Sub subIdotz38_01_Name_Disp()
        Dim intWK As Integer

        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.移動配分38_01)

        '名称マスターの非表示
        For intWK = 1 To 15
            Select Case intWK
                ' The stock-transfer 01 layout hides pairs 7 to 9 and 13 to 15.
                Case 7, 8, 9, 13, 14, 15
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        For intWK = 0 To 15

            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_38_01(intWK)

        Next


    End Sub

    '***************************************
    '   移動情報(返品:03) = 38             *
    '   項目名 セット SUBルーチン          *
    '   07/10/15                       *
    '***************************************
    Private Sub subIdotz38_03_Name_Disp()
        Dim intWK As Integer


        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.移動配分38_03)
        '名称マスターの非表示
        For intWK = 1 To 15
            Select Case intWK
                ' The 03 layout hides pairs 3 and 6 as well as those hidden for 01, and also hides
                ' the condition-1 name label.
                Case 3, 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next
        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = False
        lblTanto_Nm.Visible = True

        For intWK = 0 To 15

            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_38_03(intWK)

        Next


    End Sub


    '***************************************
    '   移動情報(出荷:11) = 38            *
    '   項目名 セット SUBルーチン          *
    '   07/06/21                       *
    '***************************************
    Private Sub subIdotz38_11_Name_Disp()
        Dim intWK As Integer

        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.移動配分38_11)

        '名称マスターの非表示
        For intWK = 1 To 15
            Select Case intWK
                ' The 11 and 12 layouts hide the same pairs (6 to 9 and 13 to 15). They differ
                ' only in the group passed to subALL_Set and the caption array.
                Case 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        For intWK = 0 To 15

            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_38_11(intWK)

        Next


    End Sub

    '***************************************
    '   移動情報(特売品出荷:12) = 38      *
    '   項目名 セット SUBルーチン          *
    '   07/07/11                       *
    '***************************************
    Private Sub subIdotz38_12_Name_Disp()
        Dim intWK As Integer

        MrsDENP.Template = New FrmDenp_Disp_通常()     ' Templateの生成
        'プロパティー
        Call subALL_Set(表示G.移動配分38_12)

        '名称マスターの非表示
        For intWK = 1 To 15
            Select Case intWK
                ' Same hidden pairs as the 11 layout; the captions come from strEL_38_12.
                Case 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(intWK).Visible = False
                    mudttxtArray(intWK).Visible = False
            End Select
        Next

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        For intWK = 0 To 15

            MrsDENP.ColumnHeaders(0).Cells(intWK).Value = strEL_38_12(intWK)

        Next


    End Sub
#End Region


End Class
