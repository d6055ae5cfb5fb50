' Builds Oracle queries for stored movement slips and fills the slip grid MrsDENP and the header
' controls from the result rows. Each Make_SQL method writes its pieces into the shared fields
' mstrSQL_Item, mstrSQL_From, mstrSQL_Where and mstrSQL_Order, then joins them into mstrSQL,
' filtered by gintInKaisya, gintInSdate, gintInTenpo and gintInSEQ; none of them runs the query.
' The Display methods walk the rows of mdtbData in order, pass the first row to their Display_Head
' method for the header, and write one grid row per data row. Rows whose DELDATE is 99999999 are
' marked エラー and shaded orange, and CntFP's progress values move as rows are written.
Imports clsTENPO.ClsTenpo       '***013
Imports GrapeCity.Win.MultiRow
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

    '定数
    'クラス共通変数


    '集品　仮集品の一覧表示
    '**********************************************************************************
    '   機能      : 集品　仮集品の一覧のスプレッド表示を行う
    '   返り値    : なし
    '   機能説明  : 
    '   備考      :
    '**********************************************************************************

    Private Sub subHacyu33_Display()
        ' Expects mdtbData rows in display order, since each row index maps straight to a grid row
        ' and only row 0 fills the header. With no rows intEndRow is -1, the grid gets zero rows,
        ' the loop is skipped and the header controls keep whatever they held.
        Dim intRow As Integer
        Dim intLoop2 As Integer
        Dim intEndRow As Integer
        Dim Row As DataRow

        intEndRow = mdtbData.Rows.Count - 1

        '再表示準備
        MrsDENP.Visible = False
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        ' The row count is set before the loop so every MrsDENP(intRow, ...) index used below
        ' already exists.
        MrsDENP.RowCount = intEndRow + 1

        ' mcntFPintPbar(0) holds the last row index and (1) the current one; each pass updates (1)
        ' and calls cntsubFP_Disp(6). For 3 rows, (0) is 2 and (1) goes 0, 1, 2.
        CntFP.mcntFPintPbar(0) = intEndRow
        CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intEndRow

            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(6)

            Row = mdtbData.Rows(intRow)

            If intRow = 0 Then
                subHacyu33_Display_Head(Row)
            End If

            If CInt(Row("DELDATE")) = 99999999 Then
                MrsDENP(intRow, "D1").Value = "エラー"
                MrsDENP(intRow, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
                ' Cells 0 to 12 inclusive, which is thirteen cells.
                For intLoop2 = 0 To 12
                    MrsDENP.Rows(intRow).Cells(intLoop2).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Linear
                Next

                MrsDENP(intRow, "JAN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "JANNM").Style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMON").Style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMONNM").Style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB1").Style.BackColor = Color.Orange
                MrsDENP(intRow, "D1").Style.BackColor = Color.Orange
                MrsDENP(intRow, "D2").Style.BackColor = Color.Orange
                MrsDENP(intRow, "KOSU").Style.BackColor = Color.Orange
                MrsDENP(intRow, "DKIN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "DKEI").Style.BackColor = Color.Orange
                MrsDENP(intRow, "UKIN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "UKEI").Style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB2").Style.BackColor = Color.Orange

            End If

            ' CLng is used because a 13-digit code such as 1234567890123 is larger than Integer
            ' allows; the mask shows the digits with no separators and shows 0 for a zero code.
            MrsDENP(intRow, "JAN").Value = Format(CLng(Row("JAN")), "#############0")
            MrsDENP(intRow, "JANNM").Value = CStr(Row("JANNM"))
            MrsDENP(intRow, "BUMON").Value = Format(CInt(Row("BUMON")), "###0")
            MrsDENP(intRow, "BUMONNM").Value = CStr(Row("BUMONNM"))
            ' A zero SIDATE leaves SUB1 blank. Otherwise the mask splits an eight-digit number, so
            ' 12345678 becomes "1234/56/78".
            If CInt(Row("SIDATE")) <> 0 Then
                MrsDENP(intRow, "SUB1").Value = Format(CInt(Row("SIDATE")), "0000/00/00")
            End If
            ' "####,##0" groups thousands and always shows at least one digit: 1234567 gives
            ' "1,234,567" and 0 gives "0". Each value must fit in Integer for CInt.
            MrsDENP(intRow, "KOSU").Value = Format(CInt(Row("KOSU")), "####,##0")
            MrsDENP(intRow, "DKIN").Value = Format(CInt(Row("DKIN")), "####,##0")
            MrsDENP(intRow, "UKIN").Value = Format(CInt(Row("UKIN")), "####,##0")

            ' A zero SIKOSU leaves SUB2 empty rather than showing 0.
            If CInt(Row("SIKOSU")) <> 0 Then
                MrsDENP(intRow, "SUB2").Value = Format(CInt(Row("SIKOSU")), "####,##0")
            End If
            ' This runs after the error mark. A row with DELDATE 99999999 keeps the エラー text in
            ' D1. strEL_33 must have at least nine elements, or this throws.
            If Trim(strEL_33(8)) = "発売日" AndAlso CInt(Row("DELDATE")) <> 99999999 Then
                MrsDENP(intRow, "D1").Value = Format(CInt(Row("HTDATE")), "0000/00/00")
            End If

        Next intRow

        ' The grid, hidden since the start of the method, is shown and focused only after every
        ' row is written.
        MrsDENP.Visible = True
        MrsDENP.Focus()

        ' The last cntsubFP_Disp(6) call is made with the progress maximum reset to 0.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub
    ''' <summary>
    ''' Fills the header from the first data row; each name label comes from a lookup (fncTENPO_Get,
    ''' FncSIIRE_Get, FncTANTO_Get) on the same code shown in the neighbouring text box. The row
    ''' must hold KUBN, TENPO, SIIRE, TANTO, MEMO1, MEMO2, SDATE, NDATE and DENP, as a DataRow
    ''' lookup by an absent column name throws.
    ''' </summary>
    Private Sub subHacyu33_Display_Head(ByVal Row As DataRow)

        txtKUBN.Text = Fnc33KUBN_To_Name(CInt(Row("KUBN")))
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")

        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))

        txtCond1.Text = Format(CInt(Row("SIIRE")), "#######0")
        lblCond1_Nm.Text = FncSIIRE_Get(CInt(Row("SIIRE")))

        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))

        txtBIKO.Text = CStr(Row("MEMO1"))
        txtBiko2.Text = CStr(Row("MEMO2"))        '*** 411停止

        ' NDATE goes into txtDDate here. SDATE and NDATE are formatted even when 0, unlike SUB1 in
        ' the grid.
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row("NDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

    End Sub
    ''' <summary>
    ''' Maps 1 to 仕入（単品） and 2 to 返品（単品）; any other code gives a single space, not an empty string.
    ''' </summary>
    Private Function Fnc33KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim strKubn_Nm As String

        strKubn_Nm = " "

        Select Case intKubn
            Case 1
                strKubn_Nm = "仕入（単品）"
            Case 2
                strKubn_Nm = "返品（単品）"
        End Select

        Fnc33KUBN_To_Name = strKubn_Nm
    End Function
    '***************************************************************************
    '   機能      : 基本クエリ文字列作成関数
    '   返り値    : なし
    '   機能説明  :
    '   備考　    : 社名はSELECT文とORDER BY句を変更する
    '***************************************************************************
    Private Sub subIdotz38_01_Make_SQL()

        ' mstrSQL is cleared, then rebuilt from the four piece fields, which every Make_SQL method
        ' in this class overwrites, so only the last one called decides the query text.
        mstrSQL = ""

        '項目
        mstrSQL_Item = " SELECT "

        ' NVL turns NULL into 0 or a single space, so the CInt, CLng and CStr casts in the display
        ' code get a value for each NVL-wrapped column.
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "

        '*** 316 店舗名称
        If gint払い除外店舗 > 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,decode( nvl(A.HINBAN_N,0), 0, A.ATEN, A.HINBAN_N ) AS ATEN  "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS ATEN  "
        End If
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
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
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        'From
        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C "

        'Where
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya         '会社 
        ' Both DELDATE 0 and 99999999 are kept; the display shows the 99999999 rows as errors
        ' instead of dropping them.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN ( 0 , 99999999 )" '****501
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 1 "        '発注区分
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "        '明細行 = 0(ヘッダー)

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is nonzero, products are matched under store 0 instead of the
        ' slip's own store.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) " '*** 501
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        ' The filter values are read when this runs and concatenated as unquoted numbers, so they
        ' must be set before the call.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        'ORDER BY
        mstrSQL_Order = " ORDER BY A.GYO "

        'クエリの組み立て

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order


    End Sub
    ''' <summary>
    ''' Same shape as the KUBN 1 query but for KUBN 3, with no product join; BUMON is joined twice,
    ''' as C for BUMON and as D for ABUMON, giving BUMONNM and ABUMONNM.
    ''' </summary>
    Private Sub subIdotz38_03_Make_SQL()

        mstrSQL = ""

        '項目
        mstrSQL_Item = " SELECT "

        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ABUMON    ,0   ) AS  ABUMON "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  ABUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        'From
        mstrSQL_From = " FROM  IDOTZ A ,  BUMON C  , BUMON D "

        'Where
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya         '会社 
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN ( 0 , 99999999 ) "      '****501
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 3 "        '発注区分
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "        '明細行 = 0(ヘッダー)

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.ABUMON = D.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        'ORDER BY
        mstrSQL_Order = " ORDER BY A.GYO "

        'クエリの組み立て

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Like the KUBN 1 query but for KUBN 11, without ATEN or NDATE, and adding FRKUBN with its
    ''' name from SNAME E matched on MAIN 9 and SUB equal to FRKUBN. The outer join leaves FRKUBNNM
    ''' as a single space when no name matches.
    ''' </summary>
    Private Sub subIdotz38_11_Make_SQL()

        mstrSQL = ""

        '項目
        mstrSQL_Item = " SELECT "

        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.FRKUBN    ,0   ) AS FRKUBN "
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

        'From
        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , SNAME E "

        'Where
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya         '会社 
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN (0,99999999 ) " '***501
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 11 "        '発注区分
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "        '明細行 = 0(ヘッダー)

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) " '*** 501
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 9        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.FRKUBN = E.SUB(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        'ORDER BY
        mstrSQL_Order = " ORDER BY A.GYO "

        'クエリの組み立て

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Same as the KUBN 11 query except for KUBN 12 and SNAME MAIN 10; its DELDATE test uses OR but
    ''' keeps the same two values as IN.
    ''' </summary>
    Private Sub subIdotz38_12_Make_SQL()

        mstrSQL = ""

        '項目
        mstrSQL_Item = " SELECT "

        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.FRKUBN    ,0   ) AS FRKUBN "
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

        'From
        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , SNAME E "

        'Where
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya         '会社
        mstrSQL_Where = mstrSQL_Where & "   AND ( A.DELDATE = 0 OR A.DELDATE = 99999999 )"
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 12 "        '発注区分
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "        '明細行 = 0(ヘッダー)

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) " '*** 501
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 10       = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.FRKUBN = E.SUB(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        'ORDER BY
        mstrSQL_Order = " ORDER BY A.GYO "

        'クエリの組み立て

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Fills the grid like subHacyu33_Display, but the header comes from
    ''' subIdotz38_01_Display_Head, SUB1, SUB2 and HTDATE are not used, and DKEI and UKEI are
    ''' written as well. An error row keeps エラー in D1 because nothing later in the loop writes D1.
    ''' </summary>
    Private Sub subIdotz38_01_Display()
        Dim intRow As Integer
        Dim intLoop2 As Integer
        Dim intEndRow As Integer
        Dim Row As DataRow


        intEndRow = mdtbData.Rows.Count - 1

        '再表示準備
        MrsDENP.Visible = False
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        MrsDENP.RowCount = intEndRow + 1

        CntFP.mcntFPintPbar(0) = intEndRow
        CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intEndRow

            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(6)

            Row = mdtbData.Rows(intRow)

            If intRow = 0 Then
                subIdotz38_01_Display_Head(Row)
            End If

            If CInt(Row("DELDATE")) = 99999999 Then
                MrsDENP(intRow, "D1").Value = "エラー"
                MrsDENP(intRow, "D1").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter

                For intLoop2 = 0 To 12
                    MrsDENP.Rows(intRow).Cells(intLoop2).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Linear
                Next

                MrsDENP(intRow, "JAN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "JANNM").Style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMON").Style.BackColor = Color.Orange
                MrsDENP(intRow, "BUMONNM").Style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB1").Style.BackColor = Color.Orange
                MrsDENP(intRow, "D1").Style.BackColor = Color.Orange
                MrsDENP(intRow, "D2").Style.BackColor = Color.Orange
                MrsDENP(intRow, "KOSU").Style.BackColor = Color.Orange
                MrsDENP(intRow, "DKIN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "DKEI").Style.BackColor = Color.Orange
                MrsDENP(intRow, "UKIN").Style.BackColor = Color.Orange
                MrsDENP(intRow, "UKEI").Style.BackColor = Color.Orange
                MrsDENP(intRow, "SUB2").Style.BackColor = Color.Orange

            End If
            MrsDENP(intRow, "JAN").Value = Format(CLng(Row("JAN")), "#############0")
            MrsDENP(intRow, "JANNM").Value = CStr(Row("JANNM"))
            MrsDENP(intRow, "BUMON").Value = Format(CInt(Row("BUMON")), "###0")
            MrsDENP(intRow, "BUMONNM").Value = CStr(Row("BUMONNM"))

            MrsDENP(intRow, "KOSU").Value = Format(CInt(Row("KOSU")), "####,##0")
            MrsDENP(intRow, "DKIN").Value = Format(CInt(Row("DKIN")), "####,##0")
            ' The wider mask groups the same way, so 12345678 gives "12,345,678"; it still relies
            ' on CInt, so totals must fit in Integer.
            MrsDENP(intRow, "DKEI").Value = Format(CInt(Row("DKEI")), "####,###,##0")
            MrsDENP(intRow, "UKIN").Value = Format(CInt(Row("UKIN")), "####,##0")
            MrsDENP(intRow, "UKEI").Value = Format(CInt(Row("UKEI")), "####,###,##0")

        Next intRow

        MrsDENP.Visible = True
        MrsDENP.Focus()

        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)


    End Sub

    ''' <summary>
    ''' ATEN is shown as a code in txtCond1 and also looked up with fncTENPO_Get, so it is handled
    ''' as a store code; when gint払い除外店舗 is above 0 the query may have filled it from HINBAN_N.
    ''' </summary>
    Private Sub subIdotz38_01_Display_Head(ByVal Row As DataRow)


        txtKUBN.Text = Fnc38KUBN_To_Name(CInt(Row("KUBN")))
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")

        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))

        txtCond1.Text = Format(CInt(Row("ATEN")), "#######0")
        lblCond1_Nm.Text = fncTENPO_Get(CInt(Row("ATEN")))

        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))


        txtBIKO.Text = CStr(Row("MEMO"))

        ' A zero NDATE leaves txtCond2 as it was, while SDATE and DDATE below are formatted even
        ' when 0.
        If CInt(Row("NDATE")) <> 0 Then
            txtCond2.Text = Format(CInt(Row("NDATE")), "0000/00/00")
        End If

        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

    End Sub

End Class
