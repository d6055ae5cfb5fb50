' Holds the state and helpers of a form that reads one document's rows from an Oracle database and
' shows them. The gintIn fields identify the document, and the caption arrays supply label and
' grid-column text. FncGet_Exec runs the query text in mstrSQL, so mstrSQL must already be filled,
' as subHacyu33_Make_SQL does. FncGet_Exec then checks mdtbData and calls a display routine chosen
' by gintInDenpNo, and for 38 also by gintInKubn. Function keys pressed on the form become key
' numbers for the CntFP panel, which raises cntFkey_Down in return. In that handler one key closes
' the form and another opens mFrmTENDER_Disp over mdtbtender.
Imports GrapeCity.Win.MultiRow
Imports cntFkeyPanel86.cntFkeyPanel86
Imports NnsTextBox.NnsTextBox
Imports System.Xml.Serialization
Imports clsCommDB.clsCommDB
Imports Oracle.DataAccess.Client
Imports clsTENPO.clsTENPO
Imports clsTANTO.clsTANTO
Imports clsSIIRE.clsSIIRE
Imports clsKMF.clsKMF
Imports clsBUMON.clsBUMON
Imports clsSNAME.clsSNAME
Imports clsSYSTM.clsSYSTM

Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "変数"

    ''' <summary>
    ''' The gintIn fields and glngInKYAKU are public, so they can be set from outside the form
    ''' before it runs, and their initial values are only defaults. subHacyu33_Make_SQL turns
    ''' gintInKaisya, gintInSdate, gintInTenpo, gintInKubn, gintInSiire and gintInDenp into WHERE
    ''' filters.
    ''' </summary>
    Public gintInMode As Integer = 0
    ''' <summary>
    ''' Chooses the display routine in FncGet_Exec; with the default 87 the call goes to
    ''' subJytzm87_Display. A value with no matching case calls no display routine, but the count
    ''' message still appears and FncGet_Exec still returns True.
    ''' </summary>
    Public gintInDenpNo As Integer = 87
    ''' <summary>
    ''' Used twice: as the KUBN filter in the query, and, when gintInDenpNo is 38, to choose among
    ''' the display routines for 1, for 3, and for 11 or 12.
    ''' </summary>
    Public gintInKubn As Integer = 1
    Public gintInKaisya As Integer = 1
    Public gintInSdate As Integer = 20120808
    Public gintInTenpo As Integer = 3
    Public gintInSiire As Integer = 0
    Public gintInSEQ As Integer = 10001
    Public gintInREGNO As Integer = 1
    Public glngInKYAKU As Long = 0
    Public gintInDenp As Integer = 601813
    Public gintInHtno As Integer = 51
    Public gdtbTENPO As New DataTable
    Public gdtbSIIRE As New DataTable
    Public gdtbTANTO As New DataTable
    Public gdtbBUMON As New DataTable
    Public gdtbSNAME As New DataTable   'Ｓ名称
    ''' <summary>
    ''' After the query, FncGet_Exec inspects mdtbData: zero rows stops the display, and otherwise
    ''' its row count goes into the status message. mdtbtender is handed to mFrmTENDER_Disp when
    ''' C_検索 is pressed.
    ''' </summary>
    Private mdtbData As New DataTable
    Private mdtbtender As New DataTable

    Public gstrName As String = "NNS_MATE"
    Public gstrPGMID As String = "DENP_GET"

    Public gint払い除外店舗 As Integer = 0

    '--------------------------------------------
    ' 出力画面の選択2016/02/09
    Public gbln経費伝票 As Boolean = True
    Public gbln商品組替 As Boolean = True
    Public gbln受注明細 As Boolean = True
    '--------------------------------------------
    ' 出力画面の選択2016/02/12
    Public gblnBudumi As Boolean = False
    '------------------------------------------------------------------------------------------------
    '   XMLファイル設定(共通部)
    Public Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    ''' <summary>
    ''' serializer is built for the XmlData type, the same type as Xml設定, so it can read or write
    ''' that object as XML.
    ''' </summary>
    Public Xml設定 As XmlData = New XmlData
    Public serializer As New XmlSerializer(GetType(XmlData))

#Region "プロパティ"

    '共通用　DB接続文字列　(事前作業にて取得)
    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public mcnnMate As New OracleConnection
    Private mcmdMate As New OracleCommand

    Public gobjTenpo As New clsTENPO.mclsTENPO        '店舗関連のデータを取得するクラス
    Public gobjTanto As New clsTANTO.mclsTANTO        '担当者関連のデータを取得するクラス
    Public gobjSiire As New clsSIIRE.mclsSIIRE        '仕入先名称を取得するクラス
    Public gobjKmf As New clsKMF.mclsKMF              '勘定科目関連のデータを取得するクラス
    Public gobjBumon As New clsBUMON.mclsBUMON        '部門関連データを取得するクラス
    Public gobjSName As New clsSNAME.mclsSNAME		   'Ｓ名称
    Public gobjSystm As New clsSYSTM.mclsSYSTM        '売上区分

#End Region

    '------------------------------------------------------------------------------------------------
    'タイトル
    Public strタイトル() As String = New String() _
         {"発注伝票表示", _
          "売上伝票表示", _
         "仕入伝票表示", _
         "移動(店間移動)伝票表示", _
         "移動(部門振替)伝票表示", _
          "移動(振替－)伝票表示", _
          "移動(振替＋)伝票表示", _
          "棚卸伝票表示", _
         "", _
         "", _
         "", _
         "", _
         "", _
          ""}
    ''' <summary>
    ''' The caption arrays keep the same order as strタイトル. For example, entry 7 is 棚卸伝票表示 in strタイトル
    ''' and 棚卸店舗 in str店舗. Entries 0 to 7 carry text and the later entries are blank.
    ''' </summary>
    Public str伝票区分() As String = New String() _
         {"伝票区分 :", _
          "伝票区分 :", _
         "伝票区分 :", _
         "伝票区分 :", _
         "伝票区分 :", _
          "伝票区分 :", _
          "伝票区分 :", _
          "伝票区分 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
           ""}
    Public str店舗() As String = New String() _
         {"発注店舗*:", _
          "売上店舗*:", _
         "仕入店舗*:", _
         "出荷店舗*:", _
         "振替店舗*:", _
          "振替店舗*:", _
          "振替店舗*:", _
          "棚卸店舗*:", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
           ""}
    ''' <summary>
    ''' This header caption changes by entry: 発注先 at 0, 得意先 at 1, 仕入先 at 2, 入荷店舗 at 3, 元部門 at 4,
    ''' 振替種別 at 5 and 6, and 棚番号 at 7.
    ''' </summary>
    Public strその他() As String = New String() _
         {"  発注先*:", _
          "  得意先*:", _
         "  仕入先*:", _
         "入荷店舗*:", _
         "  元部門*:", _
          "振替種別*:", _
          "振替種別*:", _
          "  棚番号 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public str担当者() As String = New String() _
         {"  担当者*:", _
          "  担当者*:", _
         "  担当者*:", _
         "  担当者*:", _
         "  担当者*:", _
          "  担当者*:", _
          "  担当者*:", _
          "  担当者*:", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public str備考() As String = New String() _
         {"備考 :", _
          "備考 :", _
         "備考 :", _
         "備考 :", _
         "備考 :", _
          "備考 :", _
          "備考 :", _
          "備考 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public strその他2() As String = New String() _
         {"その他2 :", _
          "その他2 :", _
         "その他2 :", _
         "その他2 :", _
         "その他2 :", _
          "その他2 :", _
          "その他2 :", _
          "その他2 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public strその他3() As String = New String() _
         {"その他3 :", _
          "その他3 :", _
         "その他3 :", _
         "その他3 :", _
         "その他3 :", _
          "その他3 :", _
          "その他3 :", _
          "その他3 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public strその他4() As String = New String() _
         {"その他4 :", _
          "その他4 :", _
         "その他4 :", _
         "その他4 :", _
         "その他4 :", _
          "その他4 :", _
          "その他4 :", _
          "その他4 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public str備考2() As String = New String() _
         {"備考2 :", _
          "備考2 :", _
         "備考2 :", _
         "備考2 :", _
         "備考2 :", _
          "備考2 :", _
          "備考2 :", _
          "備考2 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}

    ''' <summary>
    ''' Entry 7 reads 棚卸日付 instead of 処理日付; all the other filled entries are the same.
    ''' </summary>
    Public str処理日付() As String = New String() _
         {"処理日付 :", _
          "処理日付 :", _
         "処理日付 :", _
         "処理日付 :", _
         "処理日付 :", _
          "処理日付 :", _
          "処理日付 :", _
          "棚卸日付 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    ''' <summary>
    ''' Entries 5 and 6 read 処理日付 and entry 7 reads 端末番号, so this caption is not always 伝票日付.
    ''' </summary>
    Public str伝票日付() As String = New String() _
         {"伝票日付 :", _
          "伝票日付 :", _
         "伝票日付 :", _
         "伝票日付 :", _
         "伝票日付 :", _
          "処理日付 :", _
          "処理日付 :", _
          "端末番号 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public str伝票番号() As String = New String() _
         {"伝票番号 :", _
          "伝票番号 :", _
         "伝票番号 :", _
         "伝票番号 :", _
         "伝票番号 :", _
          "伝票番号 :", _
          "伝票番号 :", _
          "伝票番号 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    ''' <summary>
    ''' strその他5, strその他6 and strその他7 are the totals captions for quantity, cost and selling price.
    ''' They read the same in all eight filled entries.
    ''' </summary>
    Public strその他5() As String = New String() _
         {"合計数量 :", _
          "合計数量 :", _
         "合計数量 :", _
         "合計数量 :", _
         "合計数量 :", _
          "合計数量 :", _
          "合計数量 :", _
          "合計数量 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public strその他6() As String = New String() _
         {"合計原価 :", _
          "合計原価 :", _
          "合計原価 :", _
         "合計原価 :", _
         "合計原価 :", _
         "合計原価 :", _
         "合計原価 :", _
          "合計原価 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}
    Public strその他7() As String = New String() _
         {"合計売価 :", _
          "合計売価 :", _
          "合計売価 :", _
         "合計売価 :", _
         "合計売価 :", _
         "合計売価 :", _
         "合計売価 :", _
          "合計売価 :", _
         "", _
         "", _
         "", _
         "", _
         "", _
          "", _
        ""}

    ''' <summary>
    ''' Each strEL_ array holds 16 grid column captions, indices 0 to 15, and its number matches a
    ''' case number in FncGet_Exec. Repeated captions such as the three 商品名称 occupy consecutive
    ''' columns. This one has 仕入日 at 7 and 仕入数量 at 15.
    ''' </summary>
    Public strEL_33() As String = New String() _
         {"商品コード", _
          "商品名称", _
          "商品名称", _
          "商品名称", _
          "部門", _
          "部門名称", _
          "部門名称", _
          "仕入日", _
         "", _
         "", _
         "発注個数", _
         "原価金額", _
         "", _
         "売価金額", _
         "", _
         "仕入数量"}
    ''' <summary>
    ''' The arrays for 34, 40, 41, 71, 151 and 81 share this text and end with 値引金額 in column 15.
    ''' The arrays for 36, the 38 variants and 39 end with 仕入合計 and a blank column.
    ''' </summary>
    Public strEL_34() As String = New String() _
             {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    Public strEL_36() As String = New String() _
             {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    Public strEL_38_01() As String = New String() _
            {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    Public strEL_38_03() As String = New String() _
            {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    Public strEL_38_11() As String = New String() _
            {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    Public strEL_38_12() As String = New String() _
                {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    Public strEL_39() As String = New String() _
         {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "仕入数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "仕入合計", _
             ""}
    ''' <summary>
    ''' FncGet_Exec's C_検索 branch passes these seven captions to mFrmTENDER_Disp together with
    ''' mdtbtender.
    ''' </summary>
    Public mstrTender() As String = New String() _
         {"取引明細表示", _
              "取引種別", _
              "取引種別", _
              "取引金額", _
              "クレジット種別", _
              "クレジット種別", _
              "回数"}

    Public strEL_40() As String = New String() _
            {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    Public strEL_41() As String = New String() _
               {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    Public strEL_71() As String = New String() _
            {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    Public strEL_151() As String = New String() _
                {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    Public strEL_81() As String = New String() _
                {"商品コード", _
              "商品名称", _
              "商品名称", _
              "商品名称", _
              "部門", _
              "部門名称", _
              "部門名称", _
              "特売", _
             "", _
             "", _
             "売上数量", _
             "原単価", _
             "原価合計", _
             "売単価", _
             "売上合計", _
             "値引金額"}
    ''' <summary>
    ''' strEL_87 has its own layout, with 商品コード through 納期日付 in columns 0 to 10 and blanks after
    ''' them.
    ''' </summary>
    Public strEL_87() As String = New String() _
         {"商品コード", _
          "商品名称", _
          "数量", _
          "得意先", _
          "発注確定", _
          "伝票番号", _
          "行番号", _
          "発注先", _
          "金額", _
          "納入先", _
          "納期日付", _
         "", _
         "", _
         "", _
         "", _
          ""}

    ''' <summary>
    ''' Enabled flag per function key. There are 25 elements, and subFkey_Function copies elements 1
    ''' to 24 to the panel while element 0 is not copied.
    ''' </summary>
    Private Fkey(24) As Boolean
    Private mbln強制終了 As Boolean = False
    ''' <summary>
    ''' Sixteen label slots and sixteen text-box slots, indices 0 to 15.
    ''' </summary>
    Private mudtlblArray(15) As Label
    Private mudttxtArray(15) As NnsTextBox.NnsTextBox

#End Region

#Region "定数"

#End Region

#Region "メソッド"

    ''' <summary>
    ''' In VB the field initializers above run before this constructor body, so every array and
    ''' object already exists when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns False when the query fails or finds no rows. Returns True once the display dispatch
    ''' has run and the row-count message is shown.
    ''' </summary>
    Private Function FncGet_Exec() As Boolean
        ' Assigning the function name first means the Exit Function in the empty case returns
        ' False.
        FncGet_Exec = False

        '-------------------------------------------------------------------------------
        '   処理概要  :	取得SQL文を実行する
        '   　引数　  ：　無し
        '   戻り値    ： TRUE - 正常
        '-------------------------------------------------------------------------------

        Me.Refresh()
        ' The form is repainted before the query runs; if the query fails, the grid keeps whatever
        ' rows it already had.
        If FncSQL_DataTable_EXEC(mstrSQL) = False Then
            Return False
        End If

        ' The grid is cleared only after the query succeeded.
        MrsDENP.RowCount = 0

        ' With no rows the 選択 key flag is turned off. The panel only sees that change when
        ' subFkey_Function next copies the flags.
        If mdtbData.Rows.Count = 0 Then
            Fkey(C_選択) = False

            '該当データなし
            MsgBox("対象データは見つかりませんでした")

            Exit Function
        End If
        ' Dispatch on the document number; only 38 looks further at gintInKubn. A number not
        ' listed here, or a 38 kubun other than 1, 3, 11 or 12, calls no display routine.
        Select Case gintInDenpNo
            Case 33     '仕入(マルチヘッダー)
                Call subHacyu33_Display()        '仕入(マルチヘッダー) [devMODE VB2010]に対応
            Case 34
                Call subUrtzm34_Display()
            Case 36
                Call subSitzm36_Display()
            Case 38
                Select Case gintInKubn
                    Case 1
                        Call subIdotz38_01_Display()

                    Case 3
                        Call subIdotz38_03_Display()
                    Case 11, 12
                        Call subIdotz38_1112_Display()

                End Select
            Case 39
                Call subTnatz39_Display()
            Case 40
                Call sub売掛入金40_Display()
            Case 41
                Call sub買掛支払41_Display()
            Case 71
                Call subTrtzm71_Display()
            Case 151
                Call sub経費伝票151_Display()
            Case 81
                Call sub商品組替81_Display()
            Case 234
                Call subUrtzm234_Display()
            Case 236
                Call subSitzm236_Display()
            Case 334
                Call subUrtzm334_Display()
            Case 336
                Call subSitzm336_Display()
            Case 87
                Call subJytzm87_Display()
        End Select

        ' Loads the two message parts that wrap the row count in the status text.
        gobjCommDB.FncGET_MSG(44, 46)

        ' With 125 rows the text is mstrMsg_1, a space, 125, then mstrMsg_2. The pattern ######0
        ' forces at least one digit, so a count of zero would print as 0.
        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " " & Format(mdtbData.Rows.Count, "######0") & gobjCommDB.mstrMsg_2
        CntFP.cntsubFP_Disp(5)

        Return True
    End Function

    '-------------------------------------------------------------------------------
    '   処理概要  : ファンクションキー表示
    '   　引数　  : 無し
    '   戻り値    : 無し
    '-------------------------------------------------------------------------------
    Private Sub subFkey_Function()

        Dim intCntx As Integer
        '-------------------------------------------------------------------------------
        '   ファンクションキーの制御
        '-------------------------------------------------------------------------------

        For intCntx = 1 To 24
            ' Copies flags 1 to 24 into the panel's array; cntsubFP_Disp(1) then redraws the keys
            ' from it.
            CntFP.mcntFPintF_FUNC(intCntx) = Fkey(intCntx)
        Next
        CntFP.cntsubFP_Disp(1)
    End Sub
    ''' <summary>
    ''' Maps F1 to F24 onto key numbers 1 to 24 for the panel, for example F3 gives 114 − 112 + 1 =
    ''' 3. The panel answers through the cntFkey_Down event handled below.
    ''' </summary>
    Private Sub mfrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '-------------------------------------------------------------------------------
        '   処理概要  : KeyDown イベント
        '   　引数　  : (INP)sender　　・・・イベント発生オブジェクト
        '             :       e　　　　・・・イベントパラメータ
        '   戻り値    : 無し
        '-------------------------------------------------------------------------------

        '   ファンクションキー (F1(112)-F24(135))
        If (e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24) Then

            '   押されたファンクションキーを認識
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
        ' Set for every key, not only for function keys.
        e.Handled = True
    End Sub
    '-------------------------------------------------------------------------------
    '   ファンクションキータグ
    '-------------------------------------------------------------------------------

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        ' e is the key number raised by the panel. Only C_終了 and C_検索 run code; the other listed
        ' keys do nothing here.
        Select Case e
            Case C_終了
                Me.Close()    'フォームオブジェクトを閉じる

            Case C_中止
                '取消は実処理無し
            Case C_印刷

            Case C_即印刷

            Case C_ＰＤＦ

            Case C_ＣＳＶ

            Case C_検索

                ' The new form receives the same caption array and DataTable objects, not copies.
                ' It is shown modally and disposed once it closes, and then focus returns to the
                ' 終了 key.
                Dim FRM As New mFrmTENDER_Disp

                FRM.mstrTender = mstrTender
                FRM.mdtbTender = mdtbtender

                FRM.ShowDialog()
                FRM.Dispose()
                FRM = Nothing
                CntFP.cntsubFP_Focus(C_終了)

            Case C_選択

        End Select
    End Sub
    ''' <summary>
    ''' Cuts strDATA so that its Shift_JIS encoding fits in intBYTE bytes. VB's = treats Nothing and
    ''' an empty string as equal, so both return an empty string, and text already within the limit
    ''' comes back unchanged. A negative intBYTE makes GetString throw.
    ''' </summary>
    Private Function Fncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String

        Dim strMOJI As String = ""
        Dim byt() As Byte
        Dim intMOJI As Integer = 0

        If strDATA = Nothing Then
        Else
            intMOJI = Shift_JIS.GetByteCount(strDATA)
            'バイト数が同じトーゲット以下ならカットなし
            If intMOJI <= intBYTE Then
                strMOJI = strDATA
            Else
                'トーゲットをバイトに変換
                byt = Shift_JIS.GetBytes(strDATA)
                'カットトーゲットに文字を作成
                strMOJI = Shift_JIS.GetString(byt, 0, intBYTE)

                '2017/01/09 Ⅰ.2.DB文字列カット Start -----------------------------------------
                If strMOJI.EndsWith("・") Then
                    ' When the decoded cut ends in ・, the bytes are decoded again one byte
                    ' shorter. Example: ABあ is 4 bytes. With intBYTE 3 the first decode covers A,
                    ' B and the first byte of あ. If that ends in ・, the result becomes AB, decoded
                    ' from 2 bytes.
                    strMOJI = Shift_JIS.GetString(byt, 0, intBYTE - 1)
                End If
                '2017/01/09 ----------------------------------------------------------- End --
            End If
        End If
        Return strMOJI
    End Function

    '-------------------------------------------------------------------------------
    '   処理概要  : 発注伝票の取得SQL文を作成する
    '   　引数　  : 無し
    '   戻り値    : 無し
    '-------------------------------------------------------------------------------
    Private Sub subHacyu33_Make_SQL()

        ' mstrSQL is emptied first, and each of the four parts is overwritten by its first
        ' assignment, so nothing from a previous build carries over.
        mstrSQL = ""
        mstrSQL_Item = " SELECT "
        ' NVL replaces nulls with 0 in numeric columns and with a single space in text columns, so
        ' the display code gets no DBNull. B.NM, C.NM and B.HTDATE are null whenever the outer
        ' join finds no row.
        mstrSQL_Item &= "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item &= " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item &= " ,NVL(A.MEMO1     ,' ' ) AS MEMO1 "
        mstrSQL_Item &= " ,NVL(A.MEMO2     ,' ' ) AS MEMO2 "
        mstrSQL_Item &= " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item &= " ,NVL(A.BUMON     ,0   ) AS  BUMON "
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item &= " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item &= " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item &= " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item &= " ,NVL(A.SIDATE    ,0   ) AS  SIDATE "
        mstrSQL_Item &= " ,NVL(A.SIKOSU    ,0   ) AS  SIKOSU "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "
        mstrSQL_Item &= " ,NVL(B.HTDATE ,0 ) AS  HTDATE "

        ' Comma join. The (+) marks in the WHERE clause make B and C optional, so each matching
        ' HACYU row is returned even when B or C has no matching row.
        mstrSQL_From = " FROM  HACYU A , SYOHN B , BUMON C "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "  AND A.DELDATE IN (0,99999999 ) "
        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        ' When gintSyohnTenpoLock is 0, B is joined on A's TENPO. Any other value joins only B
        ' rows whose TENPO is 0, so those rows serve every TENPO.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where &= "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where &= "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where &= "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.BUMON  = C.CD(+) "
        ' The filter values are Integer fields, so each is appended as plain digits; for example,
        ' gintInTenpo 3 appends AND A.TENPO  = 3.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp

        ' Rows come back in GYO order, which is the order the display routine receives them.
        mstrSQL_Order = " ORDER BY A.GYO "

        ' mstrSQL is complete only after this line, and FncGet_Exec executes whatever text it
        ' holds at that point.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order
    End Sub

#End Region

End Class
