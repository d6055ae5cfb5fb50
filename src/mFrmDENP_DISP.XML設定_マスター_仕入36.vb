' Loads the screen settings and code lookup tables for the purchase-slip detail view, then fills
' the slip header and the MultiRow grid from one Oracle query. subXml_To_Array splits the
' comma-separated lists held by Xml設定 into the form's string arrays. subMF_Index_Get defines and
' fills the store, supplier, staff, department and product-name index tables through their lookup
' objects. subSitzm36_Make_SQL assembles mstrSQL from the gintIn* selection values,
' FncSQL_DataTable_EXEC runs it into mdtbData, and subSitzm36_Display walks mdtbData to fill
' MrsDENP, passing the first row to subSITZM36_Display_Head. The display reads only mdtbData, so
' the SQL must be built and executed before it is called.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports GrapeCity.Win.MultiRow
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types


Partial Public Class mFrmDENP_DISP
    Inherits Form

#Region "メンバー取得"

    ''	機能	:	[ Xml ] メンバーの取得
    ''	引数	:	なし
    ''	戻値	:	なし
    ''	機能説明	:
    ''	備考	:
    Private Sub subXml_To_Array()

        '-- 経費伝票入力[JA5121,JA5122]

        Dim strAray() As String
        Dim ii, max As Integer

        ' max is the last index read from each shared list further down. It starts at 10 and is
        ' raised to 11, 12 or 13 by whichever optional setting (151, 81, 87) is present, the later
        ' one winning: with 87 set it is 13 even when 151 and 81 are empty.
        max = 10
        ' Each XmlEL_ list needs at least 16 comma-separated fields. Split returns only as many
        ' elements as there are fields, so reading index 15 of a shorter array raises
        ' IndexOutOfRangeException and stops the method before the later arrays are filled.
        strAray = Split(Xml設定.XmlEL_33, ",")
        For ii = 0 To 15
            strEL_33(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_34, ",")
        For ii = 0 To 15
            strEL_34(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_36, ",")
        For ii = 0 To 15
            strEL_36(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_38_01, ",")
        For ii = 0 To 15
            strEL_38_01(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_38_03, ",")
        For ii = 0 To 15
            strEL_38_03(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_38_11, ",")
        For ii = 0 To 15
            strEL_38_11(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_38_12, ",")
        For ii = 0 To 15
            strEL_38_12(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_39, ",")
        For ii = 0 To 15
            strEL_39(ii) = strAray(ii).Trim()
        Next ii

        ' The tender list is read only up to index 6, so it needs at least 7 fields rather than
        ' 16.
        strAray = Split(Xml設定.XmlEL_TENDER, ",")
        For ii = 0 To 6
            mstrTender(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_40, ",")
        For ii = 0 To 15
            strEL_40(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_41, ",")
        For ii = 0 To 15
            strEL_41(ii) = strAray(ii).Trim()
        Next ii

        strAray = Split(Xml設定.XmlEL_71, ",")
        For ii = 0 To 15
            strEL_71(ii) = strAray(ii).Trim()
        Next ii

        '-- 経費伝票
        If Xml設定.XmlEL_151 = vbNullString Then
            ' An empty optional setting turns its flag off and leaves strEL_151 as it was.
            gbln経費伝票 = False
        Else
            gbln経費伝票 = True
            max = 11
            strAray = Split(Xml設定.XmlEL_151, ",")
            For ii = 0 To 15
                ' TrimEnd keeps leading spaces in the optional lists, unlike the Trim used for the
                ' fixed lists above.
                strEL_151(ii) = strAray(ii).TrimEnd
            Next ii
        End If
        '-- 商品組替
        If Xml設定.XmlEL_81 = vbNullString Then
            gbln商品組替 = False
        Else
            gbln商品組替 = True
            max = 12
            strAray = Split(Xml設定.XmlEL_81, ",")
            For ii = 0 To 15
                strEL_81(ii) = strAray(ii).TrimEnd
            Next ii
        End If
        '-- 受注明細
        If Xml設定.XmlEL_87 = vbNullString Then
            gbln受注明細 = False
        Else
            gbln受注明細 = True
            max = 13 '.2015/03/13
            strAray = Split(Xml設定.XmlEL_87, ",")
            '.2015/03/13
            For ii = 0 To 15
                strEL_87(ii) = strAray(ii).TrimEnd
            Next ii
        End If

        '-- タイトル
        strAray = Split(Xml設定.Xmlタイトル, ",")
        ' The shared lists from here on are read from index 0 to max, so each needs at least max +
        ' 1 fields. That is 14 fields when the 87 setting is present; a shorter list raises
        ' IndexOutOfRangeException.
        For ii = 0 To max
            strタイトル(ii) = strAray(ii).Trim()
        Next ii

        '-- 伝票区分
        strAray = Split(Xml設定.Xml伝票区分, ",")
        For ii = 0 To max
            str伝票区分(ii) = strAray(ii).Trim()
        Next ii

        '-- 店舗
        strAray = Split(Xml設定.Xml店舗, ",")
        For ii = 0 To max
            str店舗(ii) = strAray(ii).Trim()
        Next ii

        '-- その他
        strAray = Split(Xml設定.Xmlその他, ",")
        For ii = 0 To max
            strその他(ii) = strAray(ii).Trim()
        Next ii

        '-- 担当者
        strAray = Split(Xml設定.Xml担当者, ",")
        For ii = 0 To max
            str担当者(ii) = strAray(ii).Trim()
        Next ii

        '-- 備考
        strAray = Split(Xml設定.Xml備考, ",")
        For ii = 0 To max
            str備考(ii) = strAray(ii).Trim()
        Next ii

        '-- その他2
        strAray = Split(Xml設定.Xmlその他2, ",")
        For ii = 0 To max
            strその他2(ii) = strAray(ii).Trim()
        Next ii

        '-- その他3
        strAray = Split(Xml設定.Xmlその他3, ",")
        For ii = 0 To max
            strその他3(ii) = strAray(ii).Trim()
        Next ii

        '-- その他4
        strAray = Split(Xml設定.Xmlその他4, ",")
        For ii = 0 To max
            strその他4(ii) = strAray(ii).Trim()
        Next ii

        '-- 備考2
        strAray = Split(Xml設定.Xml備考2, ",")
        For ii = 0 To max
            str備考2(ii) = strAray(ii).Trim()
        Next ii

        '-- 処理日付
        strAray = Split(Xml設定.Xml処理日付, ",")
        For ii = 0 To max
            str処理日付(ii) = strAray(ii).Trim()
        Next ii

        '-- 伝票日付
        strAray = Split(Xml設定.Xml伝票日付, ",")
        For ii = 0 To max
            str伝票日付(ii) = strAray(ii).Trim()
        Next ii

        '-- 伝票番号
        strAray = Split(Xml設定.Xml伝票番号, ",")
        For ii = 0 To max
            str伝票番号(ii) = strAray(ii).Trim()
        Next ii

        '-- その他5
        strAray = Split(Xml設定.Xmlその他5, ",")
        For ii = 0 To max
            strその他5(ii) = strAray(ii).Trim()
        Next ii

        '-- その他6'.2015/03/13
        strAray = Split(Xml設定.Xmlその他6, ",")
        For ii = 0 To max
            strその他6(ii) = strAray(ii).Trim()
        Next ii

        '-- その他7
        strAray = Split(Xml設定.Xmlその他7, ",")
        For ii = 0 To max
            strその他7(ii) = strAray(ii).Trim()
        Next ii

    End Sub

#End Region

#Region "MF_Index_Get - インデックスデータ取得"

    ''' <summary>
    ''' MF_Index_Get - インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get()

        ' Each call adds columns to a global DataTable. A DataTable raises DuplicateNameException
        ' when a column name is added twice, so this should run once for a given set of tables.
        Call subMF_Index_Get_Tenpo()        '店舗

        Call subMF_Index_Get_Siire()        '仕入先

        Call subMF_Index_Get_Tanto()        '担当者

        Call subMF_Index_Get_Bumon()        '部門

        Call subMF_Index_Get_SName()        '商品名

    End Sub

#Region "subMF_Index_Get_Tenpo - 店舗インデックスデータ取得"

    ''' <summary>
    ''' subMF_Index_Get_Tenpo - 店舗インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get_Tenpo()

        ' PrimaryKey takes an array of DataColumn, so a one-element array wraps the single key
        ' column.
        Dim wkColumns(0) As DataColumn

        wkColumns(0) = gdtbTENPO.Columns.Add("CD", GetType(Integer))
        ' With CD as the primary key, a store row can be found by its code through Rows.Find.
        gdtbTENPO.PrimaryKey = wkColumns

        gdtbTENPO.Columns.Add("NM", GetType(String))

        '------------------------------------------------------------------------------------
        '-- 会社を設定
        '------------------------------------------------------------------------------------
        gobjTenpo.mintKAISYA = gintIni会社

        ' The company must be set on the lookup object before the fetch, which fills the table
        ' prepared above.
        Call gobjTenpo.fncSQL_DataTable_Index_Get(gdtbTENPO)

    End Sub

#End Region

#Region "subMF_Index_Get_Siire - 仕入先インデックスデータ取得"

    ''' <summary>
    ''' subMF_Index_Get_Siire - 仕入先インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get_Siire()

        Dim wkColumns(0) As DataColumn

        '------------------------------------------------------------------------------------
        '-- 仕入先インデックステーブルを定義する
        '------------------------------------------------------------------------------------
        wkColumns(0) = gdtbSIIRE.Columns.Add("CD", GetType(Integer))
        ' Supplier rows are keyed by an Integer code, the same as stores.
        gdtbSIIRE.PrimaryKey = wkColumns

        gdtbSIIRE.Columns.Add("NM", GetType(String))

        '------------------------------------------------------------------------------------
        '-- 会社を設定
        '------------------------------------------------------------------------------------
        gobjSiire.mintKAISYA = gintIni会社

        ' Uses the company set just above and fills the table defined here.
        Call gobjSiire.fncSQL_DataTable_Index_Get(gdtbSIIRE)


    End Sub

#End Region

#Region "subMF_Index_Get_Tanto - 担当者インデックスデータ取得"

    ''' <summary>
    ''' subMF_Index_Get_Tanto - 担当者インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get_Tanto()

        Dim wkColumns(0) As DataColumn

        '------------------------------------------------------------------------------------
        '-- 担当者インデックステーブルを定義する
        '------------------------------------------------------------------------------------
        wkColumns(0) = gdtbTANTO.Columns.Add("CD", GetType(Long))
        ' Staff codes use a Long key, unlike the Integer keys of the store, supplier and
        ' department tables.
        gdtbTANTO.PrimaryKey = wkColumns

        gdtbTANTO.Columns.Add("NM", GetType(String))

        '------------------------------------------------------------------------------------
        '-- 会社を設定
        '------------------------------------------------------------------------------------
        gobjTanto.mintKAISYA = gintIni会社

        Call gobjTanto.fncSQL_DataTable_Index_Get(gdtbTANTO)

    End Sub

#End Region

#Region "subMF_Index_Get_Bumon - 部門インデックスデータ取得"

    ''' <summary>
    ''' subMF_Index_Get_Bumon - 部門インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get_Bumon()

        Dim wkColumns(0) As DataColumn

        '------------------------------------------------------------------------------------
        '-- 部門インデックステーブルを定義する
        '------------------------------------------------------------------------------------
        wkColumns(0) = gdtbBUMON.Columns.Add("CD", GetType(Integer))
        gdtbBUMON.PrimaryKey = wkColumns

        gdtbBUMON.Columns.Add("NM", GetType(String))

        '------------------------------------------------------------------------------------
        '-- 会社を設定
        '------------------------------------------------------------------------------------
        gobjBumon.mintKaisya = gintIni会社

        ' The department lookup fills gdtbBUMON for the company set on the line above.
        Call gobjBumon.fncSQL_DataTable_Index_Get(gdtbBUMON)

    End Sub

#End Region

#Region "subMF_Index_Get_SName - 商品名称インデックスデータ取得"

    ''' <summary>
    ''' subMF_Index_Get_SName - 商品名称インデックスデータ取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subMF_Index_Get_SName()

        ' Two elements, because product names are keyed by a pair of columns.
        Dim wkColumns(1) As DataColumn

        '------------------------------------------------------------------------------------
        '-- 商品名称インデックステーブルを定義する
        '------------------------------------------------------------------------------------
        wkColumns(0) = gdtbSNAME.Columns.Add("MAIN", GetType(Integer))
        wkColumns(1) = gdtbSNAME.Columns.Add("SUB", GetType(Long))
        ' The composite key means Rows.Find needs both MAIN and SUB values, in that order.
        gdtbSNAME.PrimaryKey = wkColumns

        gdtbSNAME.Columns.Add("NM", GetType(String))

        '------------------------------------------------------------------------------------
        '-- 会社を設定
        '------------------------------------------------------------------------------------
        gobjSName.mintKaisya = gintIni会社

        Call gobjSName.fncSQL_DataTable_Index_Get(gdtbSNAME)

    End Sub

#End Region

#End Region

#Region "FncSQL_DataTable_EXEC - 検索実行"

    ''' <summary>
    ''' FncSQL_DataTable_EXEC - 検索実行
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Function FncSQL_DataTable_EXEC(ByVal strSQL As String) As Boolean

        ' The function returns True unless executing or loading the query throws.
        Dim blnRecord As Boolean = True
        ' The reader starts as Nothing so the close check below can tell whether ExecuteReader
        ' returned one.
        Dim dtrData As OracleDataReader = Nothing

        ' Table Clear
        mdtbData.Clear()

        ' mdtbData is cleared before the Try, so after a failure callers see an empty table rather
        ' than the previous result.
        Try

            ' Set Sql
            With mcmdMate
                .CommandText = strSQL
                .Connection = mcnnMate
            End With

            dtrData = mcmdMate.ExecuteReader()
            ' Load reads the reader to its end and adds its rows to the cleared table.
            mdtbData.Load(dtrData, LoadOption.OverwriteChanges)

        Catch ex As Exception

            ' Only the program id and the failing SQL text are logged; the exception object is not
            ' passed on.
            gobjCommDB.psbログ出力ERR(mstrPGMID, strSQL, Nothing)

            blnRecord = False

        End Try

        ' The reader is closed on both paths. It is still Nothing when ExecuteReader itself threw.
        If dtrData Is Nothing Then
        Else
            dtrData.Close()
        End If

        FncSQL_DataTable_EXEC = blnRecord

    End Function

    ''' <summary>
    ''' FncSQL_DataTable_EXEC_Tender - 検索実行
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Function FncSQL_DataTable_EXEC_Tender(ByVal strSQL As String) As Boolean

        Dim blnRecord As Boolean = True
        Dim dtrData As OracleDataReader = Nothing

        ' Table Clear
        mdtbData.Clear()

        Try

            ' Set Sql
            With mcmdMate
                .CommandText = strSQL
                .Connection = mcnnMate
            End With

            dtrData = mcmdMate.ExecuteReader()
            ' mdtbData is cleared above just as in FncSQL_DataTable_EXEC, but the rows go into
            ' mdtbtender. That table is cleared only once ExecuteReader has succeeded, so a failed
            ' query leaves its previous rows in place.
            mdtbtender.Clear()
            mdtbtender.Load(dtrData, LoadOption.OverwriteChanges)

        Catch ex As Exception

            gobjCommDB.psbログ出力ERR(mstrPGMID, strSQL, Nothing)

            blnRecord = False

        End Try

        If dtrData Is Nothing Then
        Else
            dtrData.Close()
        End If

        FncSQL_DataTable_EXEC_Tender = blnRecord

    End Function

#End Region

#Region "subSitzm36_Make_SQL  - SQL作成"

    ''' <summary>
    ''' subSitzm36_Make_SQL  - SQL作成
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subSitzm36_Make_SQL()

        '-- 初期化
        mstrSQL = ""
        ' Every column is wrapped in NVL (0 for numbers, one space for text), so the CType
        ' conversions in the display routines never meet DBNull.
        mstrSQL_Item = " SELECT "

        mstrSQL_Item += "  NVL(D.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item += " ,NVL(D.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item += " ,NVL(D.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item += " ,NVL(D.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item += " ,NVL(D.DENP      ,0   ) AS DENP  "
        mstrSQL_Item += " ,NVL(D.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item += " ,NVL(D.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item += " ,NVL(D.MEMO      ,' ' ) AS MEMO  "
        mstrSQL_Item += " ,NVL(D.ITAK      ,0   ) AS ITAK "
        mstrSQL_Item += " ,NVL(D.SORYO     ,0   ) AS SORYO "
        mstrSQL_Item += " ,NVL(D.NEBIKI    ,0   ) AS NEBIKI "
        mstrSQL_Item += " ,NVL(D.TKOSU     ,0   ) AS TKOSU "
        '**** MOD START 2016/03/07
        If gblnBudumi = True Then
            ' When gblnBudumi is set, TSDKEIN is read under the alias TDKEIN, so the header code
            ' uses the same column name in both modes.
            mstrSQL_Item += " ,NVL(D.TSDKEIN    ,0   ) AS TDKEIN "
        Else
            mstrSQL_Item += " ,NVL(D.TDKEIN    ,0   ) AS TDKEIN "
        End If
        '**** MOD E N D 2016/03/07
        mstrSQL_Item += " ,NVL(D.TUKEIN    ,0   ) AS TUKEIN "

        mstrSQL_Item += " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item += " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item += " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item += " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item += " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        '**** MOD START 2016/03/07
        If gblnBudumi = True Then
            ' The alternate line amounts keep the DKINN and DKEIN aliases, so the grid code is the
            ' same in both modes.
            mstrSQL_Item += " ,NVL(A.SDKINN     ,0   ) AS  DKINN "
            mstrSQL_Item += " ,NVL(A.SDKEIN     ,0   ) AS  DKEIN"
        Else
            mstrSQL_Item += " ,NVL(A.DKINN     ,0   ) AS  DKINN "
            mstrSQL_Item += " ,NVL(A.DKEIN     ,0   ) AS  DKEIN"
        End If
        '**** MOD E N D 2016/03/07
        mstrSQL_Item += " ,NVL(A.UKINN     ,0   ) AS  UKINN "
        mstrSQL_Item += " ,NVL(A.UKEIN     ,0   ) AS  UKEIN "

        mstrSQL_Item += " ,NVL(A.TOKUBAI   ,0   ) AS  TOKUBAI "

        ' DELDATE is selected so the display can mark rows carrying 99999999.
        mstrSQL_Item += " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        '-- From 句の作成
        mstrSQL_From = " FROM  SITZM A , SYOHN B , BUMON C , SITZT D "

        '-- Where 句の作成
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya

        '-- 削除データは出力しない(追加=0　又は　削除=99999999)
        mstrSQL_Where += "   AND ( A.DELDATE = 0 OR A.DELDATE = 99999999 )"

        ' -- 商品取得条件（１）
        mstrSQL_Where += "   AND A.BGYO    = 0 "

        '-- 商品名称ファイルとリンク
        mstrSQL_Where += "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is 0, product names are matched per store; any other value
        ' matches name rows stored under store 0. The (+) is Oracle's outer-join mark, so a line
        ' without a name or department row still appears, showing the NVL default of one space.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where += "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where += "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where += "   AND A.JAN    = B.CD(+) "

        '-- 部門マスタとリンク
        mstrSQL_Where += "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where += "   AND A.BUMON  = C.CD(+) "

        ' A gintInSdate of 0 drops the processing-date filter, so lines of any S_DATE match the
        ' other keys.
        If gintInSdate <> 0 Then
            mstrSQL_Where += "   AND A.S_DATE = " & gintInSdate
        End If
        ' Each selection value is concatenated straight into the text as a number. Together with
        ' the company they pick the lines of one slip.
        mstrSQL_Where += "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where += "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where += "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where += "   AND A.SEQ    = " & gintInSEQ
        ' D is joined on all six keys without (+), so lines whose header row is missing, or has a
        ' DELDATE other than 0 or 99999999, are left out.
        mstrSQL_Where += "   AND D.KAISYA = A.KAISYA "
        mstrSQL_Where += "   AND D.S_DATE = A.S_DATE "
        mstrSQL_Where += "   AND D.TENPO  = A.TENPO "
        mstrSQL_Where += "   AND D.KUBN   = A.KUBN "
        mstrSQL_Where += "   AND D.SIIRE  = A.SIIRE "
        mstrSQL_Where += "   AND D.SEQ    = A.SEQ "
        mstrSQL_Where += "   AND D.DELDATE IN ( 0,99999999 ) "

        ' Lines come back in GYO order. The first row also supplies the header fields, because
        ' every row carries the same D columns.
        mstrSQL_Order = " ORDER BY A.GYO "
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

#End Region

#Region "subSitzm36_Display  - 画面出力（次ページをめくる）"

    ''' <summary>
    ''' subSitzm36_Display  - 画面出力（次ページをめくる）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subSitzm36_Display()

        Dim ii As Integer, jj As Integer, Kubn As Integer
        Dim wkRec As DataRow
        Dim wkMAX As Integer

        ' wkMAX is -1 for an empty result. RowCount then becomes 0, the loop is skipped, and the
        ' header fields keep whatever they held before.
        wkMAX = mdtbData.Rows.Count - 1

        MrsDENP.Visible = False         ' Visibility を False すると速い
        CntFP.mcntFPstrMsg = ""
        ' The message is cleared before display code 5. Slot 0 of mcntFPintPbar is then set to the
        ' last row index and slot 1 to the current row.
        Call CntFP.cntsubFP_Disp(5)

        ' One grid row per data row, so grid row ii always matches mdtbData row ii.
        MrsDENP.RowCount = wkMAX + 1

        '-- ＰｒｏｇｒｅｓｓＢａｒのＭＡＸ値を設定
        CntFP.mcntFPintPbar(0) = wkMAX
        CntFP.mcntFPintPbar(1) = 0

        '-- 画面出力
        For ii = 0 To wkMAX
            '-- ＰｒｏｇｒｅｓｓＢａｒのカウントアップ
            CntFP.mcntFPintPbar(1) = ii
            ' Display code 6 is called for each row after the current index is stored in slot 1.
            Call CntFP.cntsubFP_Disp(6)

            '-- データ読込
            wkRec = mdtbData.Rows(ii)
            Kubn = CType(wkRec.Item("KUBN"), Integer)

            '-- 先頭データなら店舗名称設定
            If ii = 0 Then
                ' The header is filled only from row 0, since the joined header columns are the
                ' same on every row.
                Call subSITZM36_Display_Head(wkRec)
            End If
            '-- 削除データなら背景色ＯＲＡＮＧＥを設定する
            If CType(wkRec.Item("DELDATE"), Integer) = 99999999 Then
                ' This assumes the row template has at least 13 cells.
                For jj = 0 To 12
                    ' Rows marked 99999999 get a horizontal gradient on the first 13 cells, "エラー"
                    ' in D1 and an orange background on the named cells.
                    MrsDENP.Rows(ii).Cells(jj).Style.GradientStyle = GradientStyle.Horizontal
                Next jj
                MrsDENP(ii, "D1").Value = "エラー"
                MrsDENP(ii, "D1").Style.TextAlign = MultiRowContentAlignment.MiddleLeft
                MrsDENP(ii, "JAN").Style.BackColor = Color.Orange
                MrsDENP(ii, "JANNM").Style.BackColor = Color.Orange
                MrsDENP(ii, "BUMON").Style.BackColor = Color.Orange
                MrsDENP(ii, "BUMONNM").Style.BackColor = Color.Orange
                MrsDENP(ii, "SUB1").Style.BackColor = Color.Orange
                MrsDENP(ii, "D1").Style.BackColor = Color.Orange
                MrsDENP(ii, "D2").Style.BackColor = Color.Orange
                MrsDENP(ii, "KOSU").Style.BackColor = Color.Orange
                MrsDENP(ii, "DKIN").Style.BackColor = Color.Orange
                MrsDENP(ii, "DKEI").Style.BackColor = Color.Orange
                MrsDENP(ii, "UKIN").Style.BackColor = Color.Orange
                MrsDENP(ii, "UKEI").Style.BackColor = Color.Orange
                MrsDENP(ii, "SUB2").Style.BackColor = Color.Orange
            End If


            ' JAN
            MrsDENP(ii, "JAN").Value = Format(CType(wkRec.Item("JAN"), Long), "#############0")
            MrsDENP(ii, "JANNM").Value = CType(wkRec.Item("JANNM"), String)
            ' The "###0" pattern has no separator and still prints a zero code as "0".
            MrsDENP(ii, "BUMON").Value = Format(CType(wkRec.Item("BUMON"), Integer), "###0")
            MrsDENP(ii, "BUMONNM").Value = CType(wkRec.Item("BUMONNM"), String)

            ' SUB1 is written only when TOKUBAI is non-zero; otherwise the cell keeps its current
            ' value.
            If CType(wkRec.Item("TOKUBAI"), Integer) <> 0 Then
                MrsDENP(ii, "SUB1").Value = " 特 売 "
            End If

            '-- 数量は原単価なら、[総金額/原単価]を表示
            If (Kubn = 3 Or Kubn = 4) AndAlso CType(wkRec.Item("DKINN"), Decimal) <> 0 Then
                ' For KUBN 3 and 4 the quantity is derived as DKEIN / DKINN rather than read from
                ' KOSU; for example 12,500 / 300 = 41.67, shown as "42". A DKINN of 0, which is
                ' also the NVL default, shows the stored KOSU instead.
                MrsDENP(ii, "KOSU").Value = Format(CType(wkRec.Item("DKEIN"), Decimal) / CType(wkRec.Item("DKINN"), Decimal), "####,##0")
            Else
                ' The "####,##0" pattern groups by thousands, so 1234 shows as "1,234".
                MrsDENP(ii, "KOSU").Value = Format(CType(wkRec.Item("KOSU"), Integer), "####,##0")
            End If
            ' CType to Integer turns any fractional amount into a whole number before formatting.
            ' "###,###,##0" shows 1234567 as "1,234,567".
            MrsDENP(ii, "DKIN").Value = Format(CType(wkRec.Item("DKINN"), Integer), "####,##0")
            MrsDENP(ii, "DKEI").Value = Format(CType(wkRec.Item("DKEIN"), Integer), "###,###,##0")
            MrsDENP(ii, "UKIN").Value = Format(CType(wkRec.Item("UKINN"), Integer), "####,##0")
            MrsDENP(ii, "UKEI").Value = Format(CType(wkRec.Item("UKEIN"), Integer), "###,###,##0")
        Next ii

        MrsDENP.Visible = True          ' Visibility を True に戻す
        ' Focus moves to the grid only after it is visible again, because a hidden control cannot
        ' take focus.
        MrsDENP.Focus()

        '-- Progress Bar の表示　＆　メッセージのクリア
        '-- ＰｒｏｇｒｅｓｓＢａｒのＭＡＸ値を設定
        CntFP.mcntFPintPbar(0) = 0
        ' Setting slot 0 to 0 and calling code 6 once more ends the progress display after the
        ' loop.
        Call CntFP.cntsubFP_Disp(6)

    End Sub

#End Region

#Region "subSITZM36_Display_Head - 画面出力（先頭データ entry）"

    ''' <summary>
    ''' subSITZM36_Display_Head - 画面出力（先頭データ entry）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub subSITZM36_Display_Head(ByVal Row As DataRow)


        ' The slip-type code becomes its label through Fnc36KUBN_To_Name; an unlisted code shows a
        ' single space.
        txtKUBN.Text = Fnc36KUBN_To_Name(CType(Row.Item("KUBN"), Integer))
        txtTenpo.Text = Format(CType(Row.Item("TENPO"), Integer), "###0")      ' 店

        ' Names for the store, supplier and staff codes come from the lookup functions, keyed by
        ' the code shown beside them.
        lblTenpo_Nm.Text = fncTENPO_Get(CType(Row.Item("TENPO"), Integer))

        txtCond1.Text = Format(CType(Row.Item("SIIRE"), Integer), "#######0")  ' 仕
        lblCond1_Nm.Text = FncSIIRE_Get(CType(Row.Item("SIIRE"), Integer))

        txtTANTO.Text = Format(CType(Row.Item("TANTO"), Integer), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CType(Row.Item("TANTO"), Integer))

        txtBIKO.Text = CType(Row.Item("MEMO"), String)  ' 備考
        ' txtCond2 is set only when ITAK is non-zero; otherwise it keeps its current text.
        If CType(Row.Item("ITAK"), Integer) <> 0 Then
            txtCond2.Text = " 委　託 "
        End If
        txtCond3.Text = Format(CType(Row.Item("SORYO"), Integer), "###,###,##0")
        txtCond4.Text = Format(CType(Row.Item("NEBIKI"), Integer), "###,###,##0")
        txtCond5.Text = Format(CType(Row.Item("TKOSU"), Integer), "###,###,##0")
        ' In gblnBudumi mode this shows TSDKEIN, because the query aliased it as TDKEIN.
        txtCond6.Text = Format(CType(Row.Item("TDKEIN"), Integer), "###,###,##0")
        txtCond7.Text = Format(CType(Row.Item("TUKEIN"), Integer), "###,###,##0")

        ' 処理日付・伝票日付・伝票番号
        txtSDate.Text = Format(CType(Row.Item("SDATE"), Integer), "0000/00/00")
        ' Digits are split by slashes, so 12345678 shows as "1234/56/78". A zero date shows as
        ' "0000/00/00".
        txtDDate.Text = Format(CType(Row.Item("DDATE"), Integer), "0000/00/00")
        txtDenp.Text = Format(CType(Row.Item("DENP"), Integer), "#######0")

    End Sub

#End Region

#Region "Fnc36KUBN_To_Name -  伝票区分名称編集"

    ''' <summary>
    ''' Fnc36KUBN_To_Name -  伝票区分名称編集
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Function Fnc36KUBN_To_Name(ByVal intKubn As Integer) As String

        Dim Ret As String

        ' " " is returned for any code not listed below, for example 5 or 0.
        Ret = " "
        ' Codes 1 to 4 and 11 to 12 have labels. Kinds 3 and 4 are also the ones for which the
        ' grid derives quantity from amount and unit price.
        Select Case intKubn

            Case 1
                Ret = "仕入"

            Case 2
                Ret = "返品"

            Case 3
                Ret = "値引"

            Case 4
                Ret = "売変"

            Case 11
                Ret = "現金仕入"

            Case 12
                Ret = "現金返品"

        End Select
        Return (Ret)

    End Function

#End Region

End Class
