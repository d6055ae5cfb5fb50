' Sets up a form that shows one voucher, and fills it for the accounts-payable payment kind. Each
' Name_Disp routine loads a MultiRow template into MrsDENP and calls subALL_Set with a kind index,
' which fills the title and the fifteen label texts and makes every label/text box pair visible.
' The routine then hides the pairs that kind does not use and writes the grid's column-header
' captions from that kind's strEL array. For payments, sub買掛支払41_Make_SQL builds the detail query
' into mstrSQL from the global key values. sub買掛支払41_Display then reads mdtbData, whose columns
' are the query's aliases, fills the header boxes from the first row and writes one grid row per
' record.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow

Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "フィールド"
    '/** フォーム変数 **/

    ''レシピ出力用XMLデータ保持構造体
    Structure XmlData
        ''' <summary>
        ''' Holds one string per heading item, in the same order as the label texts that subALL_Set
        ''' assigns, followed by one string per grid-caption set (EL_33 through EL_87) and TENDER.
        ''' </summary>
        Dim Xmlタイトル As String
        Dim Xml伝票区分 As String
        Dim Xml店舗 As String
        Dim Xmlその他 As String
        Dim Xml担当者 As String
        Dim Xml備考 As String
        Dim Xmlその他2 As String
        Dim Xmlその他3 As String
        Dim Xmlその他4 As String
        Dim Xml備考2 As String
        Dim Xml処理日付 As String
        Dim Xml伝票日付 As String
        Dim Xml伝票番号 As String
        Dim Xmlその他5 As String
        Dim Xmlその他6 As String
        Dim Xmlその他7 As String
        Dim XmlEL_33 As String
        Dim XmlEL_34 As String
        Dim XmlEL_36 As String
        Dim XmlEL_38_01 As String
        Dim XmlEL_38_03 As String
        Dim XmlEL_38_11 As String
        Dim XmlEL_38_12 As String
        Dim XmlEL_39 As String
        Dim XmlEL_40 As String
        Dim XmlEL_41 As String
        Dim XmlEL_71 As String
        Dim XmlEL_151 As String
        Dim XmlEL_81 As String
        Dim XmlEL_87 As String
        Dim XmlEL_TENDER As String
    End Structure

    '/** 定型ボタン設定 **/

#End Region

#Region "帳票設定関連"
    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                            */
    '/*            【タイトル名】のタイトル名にSTTZM.TENBANを振り分け設定                                               */
    '/*****************************************************************************************************************/
    Private Sub subTnatz39_Name_Disp()
        Dim intLoopCnt  As Integer
        ' The template is replaced before anything else, so the header cells written at the end of
        ' this routine are those of the new template, which needs at least 16 header cells
        ' (indices 0 to 15).
        MrsDENP.Template = New FrmDenp_Disp_通常

        ' Index 7 picks this kind's entries in the title and label-text arrays. The hiding loop
        ' must run after this call, because subALL_Set makes all fifteen pairs visible again.
        subALL_Set(7)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                ' Hiding pairs 5, 8, 9, 11, 13, 14 and 15 leaves pairs 1 to 4, 6, 7, 10 and 12 on
                ' screen.
                Case 5, 8, 9, 11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True      '店舗名称
        lblCond1_Nm.Visible = False     '売上区分名称
        lblTanto_Nm.Visible = True      '担当者名称

        '項目表示（グリッド）
        For intLoopCnt = 0 To 15
            ' Copies 16 captions, strEL_39(0) to strEL_39(15), into header cells 0 to 15, so the
            ' array needs at least 16 entries.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_39(intLoopCnt)
        Next intLoopCnt

    End Sub
    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                           */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                               */
    '/*****************************************************************************************************************/
    Private Sub sub売掛入金40_Name_Disp()
        Dim intLoopCnt  As Integer
        ' Uses the 入払 template, of which only header cells 0 to 9 are filled below.
        MrsDENP.Template = New FrmDenp_Disp_入払
        ' Index 8 selects this kind's title and label texts.
        subALL_Set(8)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                ' Leaves pairs 1 to 4, 10 and 12 visible.
                Case 5, 6, 7, 8, 9, _
                     11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True      '店舗名称
        ' Unlike the payment and expense routines, this kind shows the category-name label.
        lblCond1_Nm.Visible = True     '売上区分名称
        lblTanto_Nm.Visible = True      '担当者名称

        '項目表示（グリッド）
        For intLoopCnt = 0 To 9
            ' Ten captions, strEL_40(0) to strEL_40(9), go into header cells 0 to 9.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_40(intLoopCnt)
        Next intLoopCnt

    End Sub
    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                           */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                               */
    '/*****************************************************************************************************************/
    Private Sub sub買掛支払41_Name_Disp()
        Dim intLoopCnt  As Integer
        ' Uses the same 入払 template as the 40 and 151 routines.
        MrsDENP.Template = New FrmDenp_Disp_入払
        ' Index 9 selects the payment kind's title and label texts.
        subALL_Set(9)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                ' Compared with the 40 routine, pair 3 is also hidden, leaving pairs 1, 2, 4, 10
                ' and 12.
                Case 3, 5, 6, 7, 8, 9, _
                     11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True      '店舗名称
        lblCond1_Nm.Visible = False     '売上区分名称
        lblTanto_Nm.Visible = True      '担当者名称

        '項目表示（グリッド）
        For intLoopCnt = 0 To 9
            ' Ten captions from strEL_41 fill header cells 0 to 9.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_41(intLoopCnt)
        Next intLoopCnt


    End Sub
    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                            */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                               */
    '/*****************************************************************************************************************/
    Private Sub subtrtzm71_Name_Disp()
        Dim intLoopCnt  As Integer
        MrsDENP.Template = New FrmDenp_Disp_通常

        ' Index 10 is used here, and only pairs 7, 8, 11 and 14 are hidden afterwards, so eleven
        ' pairs stay visible.
        subALL_Set(10)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                Case 7, 8, 11, 14
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True      '店舗名称
        lblCond1_Nm.Visible = True     '売上区分名称
        lblTanto_Nm.Visible = True      '担当者名称

        '項目表示（グリッド）
        For intLoopCnt = 0 To 15
            ' Sixteen captions from strEL_71 fill header cells 0 to 15 of the 通常 template.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_71(intLoopCnt)
        Next intLoopCnt
    End Sub

    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                            */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                                                                            */
    '/*****************************************************************************************************************/
    Private Sub sub経費伝票151_Name_Disp()
        Dim intLoopCnt As Integer
        MrsDENP.Template = New FrmDenp_Disp_入払

        ' Index 11. The hidden set that follows matches the payment routine, leaving pairs 1, 2,
        ' 4, 10 and 12.
        subALL_Set(11)

        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                Case 3, 5, 6, 7, 8, 9,
                     11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True '店舗名称
        lblCond1_Nm.Visible = False '売上区分名称
        lblTanto_Nm.Visible = True '担当者名称

        For intLoopCnt = 0 To 9
            ' Ten captions from strEL_151 fill header cells 0 to 9.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_151(intLoopCnt)
        Next intLoopCnt
    End Sub

    '/*****************************************************************************************************************/
    '/* 処理概要 :通常の場合の設定                                                                                                                                                            */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                                                                            */
    '/*****************************************************************************************************************/
    Private Sub sub商品組替81_Name_Disp()
        Dim intLoopCnt As Integer
        MrsDENP.Template = New FrmDenp_Disp_通常

        ' Index 12. Pairs 6 to 9, 11 and 13 to 15 are hidden next, leaving pairs 1 to 5, 10 and
        ' 12.
        subALL_Set(12)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                Case 6, 7, 8, 9, 11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '項目表示(グリッド)
        For intLoopCnt = 0 To 15
            ' Sixteen captions from strEL_81 fill header cells 0 to 15.
            MrsDENP.ColumnHeaders(0).Cells(intLoopCnt).Value = strEL_81(intLoopCnt)
        Next intLoopCnt
    End Sub

    ''' <summary>
    ''' lbl(i) txt(i)ｾｯﾄ
    ''' </summary>
    Private Sub subALL_Set(ByVal intDENP As Integer)
        Dim intLoopCnt As Integer
        ' intDENP indexes every str array read here, so each of them needs an element at that
        ' index. For example, intDENP 9 reads element 9 of strタイトル and of all fifteen label
        ' arrays.
        lblTITLE.Text = strタイトル(intDENP) 'タイトル
        '各項目ｾｯﾄ
        For intLoopCnt = 1 To 15
            ' Each of the fifteen pairs is reset to visible with a blank label, so nothing left
            ' over from a kind shown earlier survives. The calling routine then hides its own
            ' pairs. Element 0 of both arrays is not touched here.
            mudtlblArray(intLoopCnt).Visible = True
            mudtlblArray(intLoopCnt).Text = ""
            mudttxtArray(intLoopCnt).Visible = True
        Next intLoopCnt
        ' The slot-to-array mapping is fixed for all kinds. Slot 1 is the slip type, 2 the store,
        ' 4 the staff member, 10 the processing date and 12 the slip number. The other slots hold
        ' memo and other texts.
        mudtlblArray(1).Text = str伝票区分(intDENP)
        mudtlblArray(2).Text = str店舗(intDENP)
        mudtlblArray(3).Text = strその他(intDENP)
        mudtlblArray(4).Text = str担当者(intDENP)
        mudtlblArray(5).Text = str備考(intDENP)
        mudtlblArray(6).Text = strその他2(intDENP)
        mudtlblArray(7).Text = strその他3(intDENP)
        mudtlblArray(8).Text = strその他4(intDENP)
        mudtlblArray(9).Text = str備考2(intDENP)
        mudtlblArray(10).Text = str処理日付(intDENP)
        mudtlblArray(11).Text = str伝票日付(intDENP)
        mudtlblArray(12).Text = str伝票番号(intDENP)
        mudtlblArray(13).Text = strその他5(intDENP)
        mudtlblArray(14).Text = strその他6(intDENP)
        mudtlblArray(15).Text = strその他7(intDENP)

    End Sub

    '/*****************************************************************************************************************/
    '/* 処理概要 : 通常の場合の設定                                                                                                                                                            */
    '/*            【タイトル名】のタイトル名にSITZM.TENBANを振り分け設定                                                    */
    '/*****************************************************************************************************************/
    Private Sub subJYTZM87_Name_Disp()
        Dim intLoopCnt  As Integer
        ' Uses the 受注 template. Its header cells are addressed by name rather than by position.
        MrsDENP.Template = New FrmDENP_Disp_受注

        subALL_Set(13)
        For intLoopCnt = 1 To 15
            Select Case intLoopCnt
                ' Only pairs 1, 10 and 12 stay visible.
                Case 2, 3, 4, 5, 6, 7, 8, 9, _
                     11, 13, 14, 15
                    mudtlblArray(intLoopCnt).Visible = False
                    mudttxtArray(intLoopCnt).Visible = False
            End Select
        Next intLoopCnt

        ' All three name labels are hidden for this kind, matching the hidden store and staff
        ' pairs.
        lblTenpo_Nm.Visible = False     '店舗名称
        lblCond1_Nm.Visible = False     '売上区分名称
        lblTanto_Nm.Visible = False     '担当者名称

        '項目表示（グリッド）
        MrsDENP.ColumnHeaders(0).Cells("CH01").Value = strEL_87(0)
        ' Eleven captions, strEL_87(0) to strEL_87(10), go to cells CH01 to CH05 and CH11 to CH16.
        ' CH06 to CH10 are not written by this routine.
        MrsDENP.ColumnHeaders(0).Cells("CH02").Value = strEL_87(1)
        MrsDENP.ColumnHeaders(0).Cells("CH03").Value = strEL_87(2)
        MrsDENP.ColumnHeaders(0).Cells("CH04").Value = strEL_87(3)
        MrsDENP.ColumnHeaders(0).Cells("CH05").Value = strEL_87(4)
        MrsDENP.ColumnHeaders(0).Cells("CH11").Value = strEL_87(5)
        MrsDENP.ColumnHeaders(0).Cells("CH12").Value = strEL_87(6)
        MrsDENP.ColumnHeaders(0).Cells("CH13").Value = strEL_87(7)
        MrsDENP.ColumnHeaders(0).Cells("CH14").Value = strEL_87(8)
        MrsDENP.ColumnHeaders(0).Cells("CH15").Value = strEL_87(9)
        MrsDENP.ColumnHeaders(0).Cells("CH16").Value = strEL_87(10)

    End Sub
#End Region

#Region "買掛支払関連"
    ''' <summary>
    ''' 初期表示（明細部）用のＳＱＬを作成する
    ''' </summary>
    Private Sub sub買掛支払41_Make_SQL()
        ' Cleared first, so mstrSQL holds nothing from an earlier query while the parts are
        ' rebuilt.
        mstrSQL = ""

        '項目 
        mstrSQL_Item = " SELECT "
        ' NVL turns nulls into 0 or a single space, so the display routine's CInt and CStr
        ' conversions never receive DBNull for these columns.
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS SIIRENM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KAMOKU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS KAMOKUNM "
        ' KEI1 is the payment amount minus the fee. For example, SKEI 10000 and TESURYO 330 give
        ' KEI1 9670 and KEI2 330.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SKEI,0) - NVL(A.TESURYO,0) AS KEI1 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TESURYO   ,0   ) AS KEI2 "
        ' KEI3 adds SKEI, TKKEIN and TAXKKIN, each taken as 0 when null. The leading plus is a
        ' unary sign that continues the select list after the comma.
        mstrSQL_Item = mstrSQL_Item & " ,+NVL(A.SKEI     , 0 )  "
        mstrSQL_Item = mstrSQL_Item & "  +NVL(A.TKKEIN   , 0 )  "
        mstrSQL_Item = mstrSQL_Item & "  +NVL(A.TAXKKIN  , 0 ) AS KEI3 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS BIKOU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        ' Comma-style joins. The (+) markers in the WHERE clause make B and C Oracle outer joins,
        ' so a detail row survives even when no name row matches.
        mstrSQL_From = " FROM  SITZT A , SNAME B , SIIRE C "

        ' The global key values are concatenated straight into the text as numbers, so all four
        ' must be set before this routine runs.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Keeps rows whose DELDATE is 0 or 99999999. The display routine marks the 99999999 rows.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN ( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE  = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        ' Only rows whose KUBN is one of the listed codes belong to this voucher kind.
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN  IN ( 21,23,29,30,31,32,33,34,35,36,37,38,39 )"
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The category name comes from the SNAME row with MAIN 4 and SUB equal to the row's KUBN.
        ' When there is no match, KAMOKUNM falls back to a space.
        mstrSQL_Where = mstrSQL_Where & "   AND 4        = B.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = B.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        ' The supplier name comes from SIIRE by company and code, with a space when no match
        ' exists.
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = C.CD(+) "
        ' Ordering by GYO puts the grid rows in line order, and it makes the first row the one
        ' that the header display is read from.
        mstrSQL_Order = " ORDER BY A.GYO "

        ' The item, FROM, WHERE and ORDER parts stay in their own fields after being joined here.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order
    End Sub
    ''' <summary>
    ''' データの表示を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub買掛支払41_Display()
        Dim Row       As DataRow
        Dim intRecCnt As Integer
        Dim intRecMax As Integer
        Dim intForCol As Integer

        ' For an empty table intRecMax is -1. RowCount then becomes 0, the loop body never runs,
        ' and the header boxes keep whatever they held before.
        intRecMax = mdtbData.Rows.Count - 1
        ' The grid stays hidden while its rows are filled and is shown again after the loop.
        MrsDENP.Visible = False
        CntFP.mcntFPstrMsg = ""
        ' The two mcntFPintPbar entries are set to the last index and then to the current index
        ' before each cntsubFP_Disp(6) call.
        CntFP.cntsubFP_Disp(5)
        ' RowCount is set before the loop, because rows are written by index and each index must
        ' already exist.
        MrsDENP.RowCount = intRecMax + 1

        CntFP.mcntFPintPbar(0) = intRecMax
        CntFP.mcntFPintPbar(1) = 0
        For intRecCnt = 0 To intRecMax

            CntFP.mcntFPintPbar(1) = intRecCnt
            CntFP.cntsubFP_Disp(6)

            Row = mdtbData.Rows(intRecCnt)

            ' The header fields (store, staff, date, slip number) are taken from the first row
            ' only, so every row is treated as sharing them.
            If intRecCnt = 0 Then
                Call sub買掛支払41_Display_Head(Row)
            End If

            ' DELDATE 99999999 marks a row. Such a row gets a horizontal gradient on cells 0 to 7
            ' and an orange background on the eight named cells.
            If CInt(Row("DELDATE")) = 99999999 Then
                For intForCol = 0 To 7
                    'グラデーション
                    MrsDENP.Rows(intRecCnt).Cells(intForCol).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                Next intForCol
                MrsDENP.Item(intRecCnt, "SIIRE").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "SIIRENM").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "KAMOKU").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "KAMOKUNM").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "BIKOU").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "KEI1").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "KEI2").Style.BackColor = Color.Orange
                MrsDENP.Item(intRecCnt, "KEI3").Style.BackColor = Color.Orange
            End If
            '仕入先
            If CInt(Row("DELDATE")) = 99999999 Then
                ' A marked row shows "エラー" and three spaces before the supplier code. The format
                ' adds three literal spaces ahead of the digits, and Right keeps the last six
                ' characters. For example, 123 becomes "   123", so the full text is "エラー
                ' 123".
                MrsDENP.Item(intRecCnt, "SIIRE").Value = "エラー   " & Strings.Right(Format(CInt(Row("SIIRE")), "   #####0"), 6)
            Else
                ' An unmarked row shows the plain code with no padding. The amounts below use
                ' thousands grouping, so 9670 is shown as "9,670".
                MrsDENP.Item(intRecCnt, "SIIRE").Value = Format(CInt(Row("SIIRE")), "#####0")
            End If
            '仕入先名
            MrsDENP.Item(intRecCnt, "SIIRENM").Value = CStr(Row("SIIRENM"))
            '請求科目
            MrsDENP.Item(intRecCnt, "KAMOKU").Value = Format(CInt(Row("KAMOKU")), "#0")
            '請求科目名
            MrsDENP.Item(intRecCnt, "KAMOKUNM").Value = CStr(Row("KAMOKUNM"))
            '備考
            MrsDENP.Item(intRecCnt, "BIKOU").Value = CStr(Row("BIKOU"))

            '金額①
            MrsDENP.Item(intRecCnt, "KEI1").Value = Format(CInt(Row("KEI1")), "####,###,##0")
            '金額②
            MrsDENP.Item(intRecCnt, "KEI2").Value = Format(CInt(Row("KEI2")), "####,###,##0")
            '金額③
            MrsDENP.Item(intRecCnt, "KEI3").Value = Format(CInt(Row("KEI3")), "####,###,##0")

        Next intRecCnt
        ' The grid is shown only after every row is filled, and then it takes focus.
        MrsDENP.Visible = True

        MrsDENP.Focus()
        ' Setting the maximum back to 0 before the final cntsubFP_Disp(6) call resets the progress
        ' display.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub
    ''' <summary>
    ''' 表示ヘッダーを表示する
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <remarks></remarks>
    Private Sub sub買掛支払41_Display_Head(ByVal Row As DataRow)

        '売上区分
        txtKUBN.Text = "買掛支払"
        '店舗
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        '店舗名
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        '担当者
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        '担当者名
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))

        '処理日付
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        '伝票番号
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

    End Sub
#End Region

End Class
