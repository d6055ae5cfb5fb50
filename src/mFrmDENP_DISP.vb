' Builds Oracle SELECT statements for several slip detail tables and fills a multi-row grid and
' header text boxes from the results. Each *_Make_SQL method clears mstrSQL and rebuilds it from
' item, from, where and order fragments. Filter values come from shared gintIn... values, and
' gintSyohnTenpoLock decides which product master row is joined. The matching *_Display method
' then walks mdtbData row by row, reading the column aliases its SQL defines and formatting each
' into named grid cells while it advances the progress values on CntFP. A Make_SQL call and the
' loading of mdtbData must therefore come before the Display call that reads it.
Imports GrapeCity.Win.MultiRow
Imports Oracle.DataAccess.Client

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

    'windows form デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents txtCond1 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond1 As System.Windows.Forms.Label
    Friend WithEvents lblTenpo_Nm As System.Windows.Forms.Label
    Friend WithEvents txtTenpo As NnsTextBox.NnsTextBox
    Friend WithEvents lblTenpo As System.Windows.Forms.Label
    Friend WithEvents lblTanto_Nm As System.Windows.Forms.Label
    Friend WithEvents txtTANTO As NnsTextBox.NnsTextBox
    Friend WithEvents lblTanto As System.Windows.Forms.Label
    Friend WithEvents lblKubn As System.Windows.Forms.Label
    Friend WithEvents lblCond1_Nm As System.Windows.Forms.Label
    Friend WithEvents txtBIKO As NnsTextBox.NnsTextBox
    Friend WithEvents lblBiko As System.Windows.Forms.Label
    Friend WithEvents txtKUBN As NnsTextBox.NnsTextBox
    Friend WithEvents txtDenp As NnsTextBox.NnsTextBox
    Friend WithEvents lblDenp As System.Windows.Forms.Label
    Friend WithEvents txtDDate As NnsTextBox.NnsTextBox
    Friend WithEvents lblDDate As System.Windows.Forms.Label
    Friend WithEvents txtSDate As NnsTextBox.NnsTextBox
    Friend WithEvents lblSDate As System.Windows.Forms.Label
    Friend WithEvents txtCond4 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond4 As System.Windows.Forms.Label
    Friend WithEvents txtCond3 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond3 As System.Windows.Forms.Label
    Friend WithEvents txtCond2 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond2 As System.Windows.Forms.Label
    Friend WithEvents txtBiko2 As NnsTextBox.NnsTextBox
    Friend WithEvents lblBiko2 As System.Windows.Forms.Label
    Friend WithEvents txtCond7 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond7 As System.Windows.Forms.Label
    Friend WithEvents txtCond6 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond6 As System.Windows.Forms.Label
    Friend WithEvents txtCond5 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid with named cells such as JAN, JANNM, KOSU and DKEI. The display methods set RowCount to
    ''' exactly one grid row per data row before filling it.
    ''' </summary>
    Friend WithEvents MrsDENP As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents FrmDenp_Disp_通常1 As FrmDenp_Disp_通常
    Friend WithEvents FrmDenp_Disp_通常2 As FrmDenp_Disp_通常
    Friend WithEvents lblVer As System.Windows.Forms.Label

#Region "Field/Const"

    'SYSTM
    Public gintIni会社 As Integer         ' 会社
    Public gintIni店舗 As Integer         ' 店舗
    Public gstrIni名称 As String         ' 店舗名称
    Public gintIni端末 As Integer         ' 端末
    Public gstrIni端末名称 As String     ' 端末名称
    Public glngIni担当者 As Long         ' 担当者
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String     ' ORACLE
    Public gstrIniCSV_READ_PATH As String ' CSV READ PATH
    Public gstrIniCSV_READ_PATHLast As String '複数起動時の最終CSV READ PATH
    Public gintIniCSV_READ_Last As Integer '複数起動時の最終READ
    Public gstrIniCSV_WRITE_PATH As String ' CSV WRITE PATH
    Public gstrIniCSV_WRITE_PATHLast As String '複数起動時の最終CSV WRITE PATH
    Public gintIniCSV_WRITE_Last As Integer '複数起動時の最終CSV WRITE PATH
    Public gstrIniEXCEL_PATH As String '複数起動時の最終EXCEL PATH
    Public gstrIniPDF_PATH As String     ' PDF PATH
    Public gstrIniLOG_PATH As String     ' LOG PATH
    Public gstrIniLOG As String          ' LOG (YES or NO)
    Public gintIni端末Level As Integer   ' 端末Level
    Public gintIni担当Level As Integer   ' 担当Level
    Public gintIniメンテMode As Integer 'メンテモード
    Public gblnIni実行chk As Boolean

    'メインメニュー用
    Public gintIniSuperPassWord As Integer 'スーパーパスワード
    Public gintIniPrintNo As Integer      ' 機能内での印刷番号
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer

    ''' <summary>
    ''' When this is 0, every query builder joins the product master on the slip row's own store.
    ''' Any other value makes them join the store 0 row instead.
    ''' </summary>
    Public gintSyohnTenpoLock As Integer '商品マスターの店舗コードLock
    '最初の通常伝票より 各表示項目を使い分ける

    Public strXml_File As String        'XML設定ファイルのパス名

    'Oracle

    Public gstrAPL_PATH As String '実行時のフルパス
    Public gintSTART_Date As Integer '起動時刻（日付）
    Public gintSTART_Time As Integer '起動時刻（時刻）

    Private mint伝票No As Integer
    Private mstrCD As String

    Private mintSearchMode As Integer     ' 検索画面 MODE
    Private mstrSearch1 As String         ' 検索項目１
    Private mstrSearch2 As String         ' 検索項目２

    ''' <summary>
    ''' mstrSQL holds the full statement, and the other fields hold its fragments. Every builder
    ''' overwrites mstrSQL and the fragments it uses, so only the text of the most recent builder
    ''' remains.
    ''' </summary>
    Private mstrSQL As String             ' 検索SQL
    Private mstrSQL_Item As String
    Private mstrSQL_From As String
    Private mstrSQL_From_Sub As String
    Private mstrSQL_Where As String
    Private mstrSQL_Group As String
    Private mstrSQL_Order As String

    'Const
    Private Const C_終了 As Integer = 1     ' ＦＮＣＫＥＹ(1)
    Private Const C_中止 As Integer = 3     ' ＦＮＣＫＥＹ(3)

    Private Const C_印刷 As Integer = 5       ' ＦＮＣＫＥＹ(5)
    Private Const C_即印刷 As Integer = 6       ' ＦＮＣＫＥＹ(6)
    Private Const C_ＰＤＦ As Integer = 7   ' FNCKEY(7)
    Private Const C_ＣＳＶ As Integer = 8   ' FNCKEY(8)
    Private Const C_検索 As Integer = 11   ' ＦＮＣＫＥＹ(11)
    Private Const C_選択 As Integer = 12  ' ＦＮＣＫＥＹ(12)

    Private blnDataGrid_set As Boolean

    Private mlngCond1_From As Long           '検索条件 
    Private mlngCond1_To As Long             '検索条件 
    Private mlngCond2_From As Long           '検索条件 
    Private mlngCond2_To As Long             '検索条件 
    Private mlngCond3_From As Long           '検索条件 
    Private mlngCond3_To As Long             '検索条件 

    Private mblnDBOpen As Boolean
    Private mblnChk_Cancel As Boolean

    Private blnFromTo As Boolean

    ' コントロール配列用の変数
    ' プログラムID
    Private Const mstrPGMID As String = "FrmDENP_DISP"

#End Region

#Region "SUBプロシージャー"

    ''' <summary>
    ''' Builds the JYTZM detail query. SYOHN, SIIRE and KMF are joined twice with Oracle (+) outer
    ''' joins, so a line whose codes have no master row is still returned. Rows are limited to the
    ''' company, DELDATE 0 and BGYO 0, plus the S_DATE, KUBN and SEQ taken from the shared values.
    ''' </summary>
    Private Sub subJytzm87_Make_SQL()
        'JYTZM テーブル
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        ' NVL turns the nulls produced by unmatched outer joins, or by empty columns, into 0 or a
        ' blank. This lets the display code convert every column without a null check.
        mstrSQL_Item &= "  NVL(A.JAN       ,0   ) AS JAN "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS JANNM "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP "
        mstrSQL_Item &= " ,NVL(A.GYO       ,0   ) AS GYO "
        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(C.NM        ,0   ) AS SIIRENM "
        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS KOSU "
        mstrSQL_Item &= " ,NVL(A.DKEI      ,0   ) AS DKEI "
        mstrSQL_Item &= " ,NVL(A.KYAKU     ,0   ) AS KYAKU "
        mstrSQL_Item &= " ,NVL(D.NM        ,0   ) AS KYAKUNM "
        mstrSQL_Item &= " ,NVL(A.CCD       ,0   ) AS CCD "
        mstrSQL_Item &= " ,NVL(E.NM        ,0   ) AS CCDNM "
        mstrSQL_Item &= " ,NVL(A.HDATE     ,0   ) AS HDATE "
        mstrSQL_Item &= " ,NVL(A.NODATE     ,0   ) AS NODATE "

        mstrSQL_From = " FROM  JYTZM A , SYOHN B , SIIRE C , KMF D , KMF E "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "  AND A.DELDATE = 0 "
        mstrSQL_Where &= "  AND A.BGYO    = 0 "

        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        ' With the lock off, the product name comes from the store's own SYOHN row. With the lock
        ' on, it comes from the row stored under store 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where &= "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where &= "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where &= "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.SIIRE  = C.CD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = D.KAISYA(+) "
        ' D and E are both aliases of KMF. They are matched on CCD against KYAKU and against CCD
        ' respectively, which yields two separate names from the same table.
        mstrSQL_Where &= "   AND A.KYAKU  = D.CCD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where &= "   AND A.CCD    = E.CCD(+) "

        mstrSQL_Where &= "   AND A.S_DATE  = " & gintInSdate
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ

        ' Sorting by DENP and then GYO keeps the grid in slip order, with lines in sequence inside
        ' each slip.
        mstrSQL_Order = " ORDER BY A.DENP , A.GYO "

        ' Each fragment starts with a space, so plain concatenation still separates keywords
        ' correctly.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Shows the rows of the JYTZM query. The grid stays hidden while it fills, and the progress
    ''' bar is driven once per row.
    ''' </summary>
    Private Sub subJytzm87_Display()

        Dim intcnt As Integer
        Dim intMax As Integer
        Dim Row As DataRow

        ' intMax is the last row index. With an empty table it is -1, so RowCount becomes 0 and
        ' the loop is skipped. The header is still filled, because its values do not come from the
        ' rows.
        intMax = mdtbData.Rows.Count - 1
        MrsDENP.Visible = False

        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)
        MrsDENP.RowCount = intMax + 1
        ' Index 0 holds the progress maximum and index 1 holds the current row. Index 0 is reset
        ' to 0 after the loop.
        CntFP.mcntFPintPbar(0) = intMax
        CntFP.mcntFPintPbar(1) = 0

        sub受注87_Display_Head()

        For intcnt = 0 To intMax
            CntFP.mcntFPintPbar(1) = intcnt
            CntFP.cntsubFP_Disp(6)
            Row = mdtbData.Rows(intcnt)
            ' The format has no grouping separator and drops leading zeros. For example, 123 shows
            ' as "123" and 0 shows as "0".
            MrsDENP(intcnt, "JAN").Value = Format(CLng(Row.Item("JAN")), "#############0")
            MrsDENP(intcnt, "JANNM").Value = CStr(Row.Item("JANNM"))
            MrsDENP(intcnt, "DENP").Value = Row.Item("DENP")
            MrsDENP(intcnt, "GYO").Value = Format(CInt(Row.Item("GYO")), "0")
            ' Code and name are joined with a colon. For example, supplier 15 named "X" shows as
            ' "15:X".
            MrsDENP(intcnt, "SIIRE").Value = Format(CInt(Row.Item("SIIRE")), "0") & ":" & CStr(Row.Item("SIIRENM"))
            MrsDENP(intcnt, "KOSU").Value = Format(CInt(Row.Item("KOSU")), "#,##0")
            MrsDENP(intcnt, "DKEI").Value = Format(CInt(Row.Item("DKEI")), "#,##0")
            MrsDENP(intcnt, "KYAKU").Value = Format(CLng(Row.Item("KYAKU")), "0") & ":" & CStr(Row.Item("KYAKUNM"))
            MrsDENP(intcnt, "CCD").Value = Format(CLng(Row.Item("CCD")), "0") & ":" & CStr(Row.Item("CCDNM"))
            ' An eight-digit integer is split by the mask. For example, 12345678 shows as
            ' "1234/56/78", and 0 shows as "0000/00/00".
            MrsDENP(intcnt, "HDATE").Value = Format(CInt(Row.Item("HDATE")), "0000/00/00")
            ' The DDATE cell is filled from the NODATE column.
            MrsDENP(intcnt, "DDATE").Value = Format(CInt(Row.Item("NODATE")), "0000/00/00")
        Next
        MrsDENP.Visible = True
        MrsDENP.Focus()

        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub

    ''' <summary>
    ''' Takes the header from the shared S_DATE and SEQ values, not from the rows. The kind text is
    ''' fixed here.
    ''' </summary>
    Private Sub sub受注87_Display_Head()

        txtKUBN.Text = "受注明細"
        txtSDate.Text = Format(gintInSdate, "0000/00/00")
        txtDenp.Text = Format(gintInSEQ, "#######0")

    End Sub

    ''' <summary>
    ''' Builds the SITZM detail query, outer-joined to SYOHN and SIIRE. It filters on store, KUBN
    ''' and SEQ for the company, and keeps only rows with DELDATE 0 and BGYO 0.
    ''' </summary>
    Private Sub subSitzm236_Make_SQL()

        'SITZM テーブル
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item &= " ,NVL(A.JAN       ,0   ) AS JAN "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS JANNM "
        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS SIIRENM "
        mstrSQL_Item &= " ,NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS KOSU "
        mstrSQL_Item &= " ,NVL(A.DKINN     ,0   ) AS DKINN "
        mstrSQL_Item &= " ,NVL(A.DKEIN     ,0   ) AS DKEIN "
        mstrSQL_Item &= " ,NVL(A.HSDATE    ,0   ) AS HSDATE "

        mstrSQL_From = " FROM  SITZM A , SYOHN B , SIIRE C  "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "   AND A.DELDATE = 0 "
        mstrSQL_Where &= "   AND A.BGYO    = 0 "

        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where &= "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where &= "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where &= "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.SIIRE  = C.CD(+) "

        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ

        ' Sorting by GYO alone is enough here, because all rows share one store, KUBN and SEQ.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order
    End Sub

    ''' <summary>
    ''' Fills the grid from the SITZM query. It also totals quantity and amount into txtCond5 and
    ''' txtCond6.
    ''' </summary>
    Private Sub subSitzm236_Display()

        Dim intcnt As Integer
        Dim intMax As Integer
        Dim Row As DataRow

        ' The totals are Decimal, so fractional quantities add up without rounding.
        Dim decKOSU As Decimal
        Dim decDKEIN As Decimal
        decKOSU = 0
        decDKEIN = 0

        intMax = mdtbData.Rows.Count - 1
        MrsDENP.Visible = False

        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)
        MrsDENP.RowCount = intMax + 1
        CntFP.mcntFPintPbar(0) = intMax
        CntFP.mcntFPintPbar(1) = 0
        For intcnt = 0 To intMax
            CntFP.mcntFPintPbar(1) = intcnt
            CntFP.cntsubFP_Disp(6)
            Row = mdtbData.Rows(intcnt)
            ' The header is filled from the first row only. An empty table leaves the header text
            ' boxes as they were.
            If intcnt = 0 Then
                subSITZM236_Display_Head(Row)
            End If
            MrsDENP(intcnt, "JAN").Value = Format(CLng(Row.Item("JAN")), "#0")
            MrsDENP(intcnt, "JANNM").Value = CStr(Row.Item("JANNM"))
            ' The BUMON and BUMONNM cells receive the supplier code and supplier name from this
            ' query.
            MrsDENP(intcnt, "BUMON").Value = Format(CInt(Row.Item("SIIRE")), "#0")
            MrsDENP(intcnt, "BUMONNM").Value = CStr(Row.Item("SIIRENM")) 'やっぱり仕入先名称
            MrsDENP(intcnt, "UKEI").Value = Format(CInt(Row.Item("SDATE")), "0000/00/00")
            ' Quantity keeps two decimals. For example, 2.5 shows as "2.50".
            MrsDENP(intcnt, "KOSU").Value = Format(CDec(Row.Item("KOSU")), "#,##0.00")
            MrsDENP(intcnt, "DKIN").Value = Format(CInt(Row.Item("DKINN")), "####,##0")
            MrsDENP(intcnt, "DKEI").Value = Format(CInt(Row.Item("DKEIN")), "###,###,##0")
            MrsDENP(intcnt, "SUB2").Value = Format(CInt(Row.Item("HSDATE")), "0000/00/00")

            ' The sums read the raw columns with CDec rather than the formatted cell text. For
            ' example, quantities 1.25 and 2.5 total 3.75 and display as "3.75".
            decKOSU = decKOSU + CDec(Row.Item("KOSU"))
            decDKEIN = decDKEIN + CDec(Row.Item("DKEIN"))
        Next

        ' Written after the loop. With no rows, the boxes show "0.00" and "0".
        txtCond5.Text = Format((decKOSU), "#,##0.00")
        txtCond6.Text = Format((decDKEIN), "###,###,##0")

        MrsDENP.Visible = True
        MrsDENP.Focus()

        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub

    ''' <summary>
    ''' Fills the header from one data row. The kind name comes from gintInKubn. The store and staff
    ''' codes come with names looked up from those codes, and the slip number comes from DENP.
    ''' </summary>
    Private Sub subSITZM236_Display_Head(Row As DataRow)


        txtKUBN.Text = Fnc36KUBN_To_Name(gintInKubn)
        txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row.Item("TENPO")))

        txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row.Item("TANTO")))

        txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub

    ''' <summary>
    ''' Joins SITZM detail lines to the SITZT row D with an inner join on six key columns, so detail
    ''' lines without a matching D row are not returned. SYOHN and BUMON are outer-joined for names.
    ''' Header totals such as TKOSU and TDKEIN come back repeated on every detail row.
    ''' </summary>
    Private Sub subSitzm336_Make_SQL()

        'SITZM / SITZT テーブル
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(D.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(D.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(D.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item &= " ,NVL(D.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(D.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(D.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item &= " ,NVL(D.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item &= " ,NVL(D.MEMO      ,' ' ) AS MEMO  "
        mstrSQL_Item &= " ,NVL(D.ITAK      ,0   ) AS ITAK "
        mstrSQL_Item &= " ,NVL(D.SORYO     ,0   ) AS SORYO "
        mstrSQL_Item &= " ,NVL(D.NEBIKI    ,0   ) AS NEBIKI "
        mstrSQL_Item &= " ,NVL(D.TKOSU     ,0   ) AS TKOSU "
        mstrSQL_Item &= " ,NVL(D.TDKEIN    ,0   ) AS TDKEIN "
        mstrSQL_Item &= " ,NVL(D.TUKEIN    ,0   ) AS TUKEIN "
        mstrSQL_Item &= " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item &= " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item &= " ,NVL(A.DKINN     ,0   ) AS  DKINN "
        mstrSQL_Item &= " ,NVL(A.DKEIN     ,0   ) AS  DKEIN "
        mstrSQL_Item &= " ,NVL(A.UKINN     ,0   ) AS  UKINN "
        mstrSQL_Item &= " ,NVL(A.UKEIN     ,0   ) AS  UKEIN "
        mstrSQL_Item &= " ,NVL(A.TOKUBAI   ,0   ) AS  TOKUBAI "
        mstrSQL_Item &= " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN  "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "


        mstrSQL_From = " FROM  SITZM A , SYOHN B , BUMON C , SITZT D "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Rows pass when DELDATE is either 0 or 99999999. The same rule is applied to D further
        ' down.
        mstrSQL_Where &= "   AND ( A.DELDATE = 0 OR A.DELDATE = 99999999 )"
        mstrSQL_Where &= "   AND A.BGYO    = 0 "

        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where &= "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where &= "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where &= "   AND A.JAN    = B.CD(+) "

        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.BUMON  = C.CD(+) "

        '4/8 追加
        If gintInSdate <> 0 Then
            mstrSQL_Where &= "   AND A.S_DATE = " & gintInSdate
        End If

        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        ' Unlike the other builders, this query also filters on the supplier from gintInSiire.
        mstrSQL_Where &= "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ
        mstrSQL_Where &= "   AND D.KAISYA = A.KAISYA "
        mstrSQL_Where &= "   AND D.S_DATE = A.S_DATE "
        mstrSQL_Where &= "   AND D.TENPO  = A.TENPO "
        mstrSQL_Where &= "   AND D.KUBN   = A.KUBN "
        mstrSQL_Where &= "   AND D.SIIRE  = A.SIIRE "
        mstrSQL_Where &= "   AND D.SEQ    = A.SEQ "

        mstrSQL_Where &= "   AND D.DELDATE IN ( 0,99999999 ) "

        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order
    End Sub


#End Region
End Class
