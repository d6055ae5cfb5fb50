' Fills the voucher display screen for two kinds of type-38 transfer voucher: department
' transfers, and stock-minus or stock-plus transfers. Each Display routine reads every row of
' mdtbData. It fills the header controls from the first row through its matching Head routine and
' writes the detail values into the MrsDENP grid. Rows whose DELDATE is 99999999 are painted
' orange with エラー in D1, and the routine updates CntFP's progress counters as it goes.
' Fnc38KUBN_To_Name turns the voucher class code into the header's display name. subLOCAL_XML_Get
' loads the screen's label settings from an XML file in the INI folder; if that file is missing,
' it builds default label strings and writes them out so the next run takes the load path.
Imports GrapeCity.Win.MultiRow

Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "サブＰＧ"

    '-------------------------------------------------------------------------------
    '   伝票一覧表示　処理 Ver38   振替(部門)
    '-------------------------------------------------------------------------------
    Private Sub subIdotz38_03_Display()
        ' II is used only as the cell index in the gradient-clearing loop for deleted rows.
        Dim II As Integer
        Dim intRowCount As Integer
        Dim drDeta As DataRow
        Dim intRow As Integer

        ' intRowCount holds the last row index, not the count. With 5 rows it is 4. With an empty
        ' table it is -1, so RowCount becomes 0, the loop never runs and the Head routine is never
        ' called, leaving the header controls as they were.
        intRowCount = mdtbData.Rows.Count - 1

        ' The grid stays hidden while its rows are filled and is shown again only after the loop
        ' finishes.
        Me.MrsDENP.Visible = False

        ' The message is cleared before cntsubFP_Disp is called with 5. Inside the loop the same
        ' routine is called with 6 after each update of mcntFPintPbar.
        Me.CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        ' RowCount is set before the loop so that every Item(intRow, ...) call below addresses a
        ' row that already exists.
        Me.MrsDENP.RowCount = intRowCount + 1       '行数をセットする

        ' mcntFPintPbar(0) holds the last index and mcntFPintPbar(1) holds the current one. For 5
        ' rows the current value runs 0, 1, 2, 3, 4 against a maximum of 4.
        CntFP.mcntFPintPbar(0) = intRowCount
        CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intRowCount
            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(6)

            drDeta = mdtbData.Rows(intRow)  '読込んだレコードをセット
            ' Header controls come from the first row only, so header values on later rows are
            ' ignored. The list is treated as one voucher whose common fields repeat on every row.
            If intRow = 0 Then subIdotz38_03_Display_Head(drDeta)       'Top行目にヘッダー部共通項目をセット

            ' CInt needs DELDATE to convert to a number. A DBNull or non-numeric value raises an
            ' exception here and stops the fill partway, with the grid still hidden.
            If CInt(drDeta.Item("DELDATE")) = 99999999 Then
                '削除されている場合、ヘッダー部の伝区をセット
                Me.MrsDENP.Item(intRow, "D1").Value = "エラー"
                ' A deleted row still gets its figures written below. The marking only adds エラー in
                ' D1, left-aligned, and the orange cells, so the values stay visible.
                Me.MrsDENP.Item(intRow, "D1").Style.TextAlign = MultiRowContentAlignment.MiddleLeft '中段左
                ' The gradient is cleared on cells 0 to 12 so the plain orange back color set
                ' below is what shows.
                For II = 0 To 12
                    Me.MrsDENP.Rows(intRow).Cells(II).Style.GradientStyle = GradientStyle.None
                Next
                Me.MrsDENP.Item(intRow, "JAN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "JANNM").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "BUMON").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "BUMONNM").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "SUB1").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "D1").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "D2").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "KOSU").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "DKIN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "DKEI").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "UKIN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "UKEI").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "SUB2").Style.BackColor = Color.Orange '背景色
            End If

            '振替元部門
            Me.MrsDENP.Item(intRow, "JAN").Value = Format(CLng(drDeta.Item("BUMON")), "#############0")
            ' In this view the cells named JAN and JANNM hold the source department code and name,
            ' and the BUMON pair holds the destination. The headings that say so come from
            ' XmlEL_38_03 (振替元部門 and 振替先部門). The JAN format keeps one digit at minimum, so
            ' department 0 shows as 0, not blank.
            Me.MrsDENP.Item(intRow, "JANNM").Value = CStr(drDeta.Item("BUMONNM"))
            '振替先部門
            Me.MrsDENP.Item(intRow, "BUMON").Value = Format(CInt(drDeta.Item("ABUMON")), "###0")
            ' "###0" prints the department code as plain digits with no grouping. For example, 12
            ' becomes 12 and 1234 becomes 1234.
            Me.MrsDENP.Item(intRow, "BUMONNM").Value = CStr(drDeta.Item("ABUMONNM"))
            '振替個数
            Me.MrsDENP.Item(intRow, "KOSU").Value = Format(CInt(drDeta.Item("KOSU")), "####,##0")
            '原単価
            Me.MrsDENP.Item(intRow, "DKIN").Value = Format(CInt(drDeta.Item("DKIN")), "####,##0")
            '原価合計
            Me.MrsDENP.Item(intRow, "DKEI").Value = Format(CInt(drDeta.Item("DKEI")), "####,###,##0")
            '売単価
            Me.MrsDENP.Item(intRow, "UKIN").Value = Format(CInt(drDeta.Item("UKIN")), "####,##0")
            '売価合計
            Me.MrsDENP.Item(intRow, "UKEI").Value = Format(CInt(drDeta.Item("UKEI")), "####,###,##0")

        Next intRow

        ' Focus goes to the grid only after it is visible again, so the user lands on the filled
        ' list.
        MrsDENP.Visible = True
        MrsDENP.Focus()

        ' After the loop the progress maximum is reset to 0 and the display routine is called once
        ' more with 6, so the progress state does not carry over to the next display.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(6)

    End Sub

    '---------------------------------------------------------------------------------------
    '   振替(部門 Ver38)       伝票一覧表示　処理  Displayヘッダー項目  Select分書き込み
    '---------------------------------------------------------------------------------------
    Private Sub subIdotz38_03_Display_Head(ByVal Row As DataRow)
        '伝票区分
        txtKUBN.Text = Fnc38KUBN_To_Name(Row.Item("KUBN"))
        '処理店舗
        txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        '処理店舗名称
        lblTenpo_Nm.Text = fncTENPO_Get(Row.Item("TENPO"))
        '担当者
        txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        '担当者名称
        lblTanto_Nm.Text = FncTANTO_Get(Row.Item("TANTO"))
        '備考
        txtBIKO.Text = Row.Item("MEMO")
        '入力日付 
        txtSDate.Text = Format(CInt(Row.Item("SDATE")), "0000/00/00")
        '伝票日付
        txtDDate.Text = Format(CInt(Row.Item("DDATE")), "0000/00/00")
        '伝票番号
        txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub

    '-------------------------------------------------------------------------------
    '   伝票一覧表示　処理 Ver38   振替(在庫－)・(在庫＋）
    '-------------------------------------------------------------------------------
    Private Sub subIdotz38_1112_Display()
        ' intII plays the same role as II in the department-transfer routine: the cell index for
        ' clearing gradients.
        Dim intII  As Integer
        Dim intRowCount As Integer
        Dim drDeta As DataRow
        Dim intRow As Integer

        ' Same row-count handling as the department-transfer routine: an empty table gives -1, no
        ' loop pass and no header fill.
        intRowCount = mdtbData.Rows.Count - 1

        Me.MrsDENP.Visible = False

        Me.CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        ' Rows must exist before the loop writes to them by index, so the count is set first.
        Me.MrsDENP.RowCount = intRowCount + 1       '行数をセットする

        CntFP.mcntFPintPbar(0) = intRowCount
        CntFP.mcntFPintPbar(1) = 0

        For intRow = 0 To intRowCount
            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(6)

            drDeta = mdtbData.Rows(intRow)  '読込んだレコードをセット
            ' Both stock-minus and stock-plus vouchers use subIdotz38_11_Display_Head. Besides the
            ' common header it fills txtCond1 and lblCond1_Nm from FRKUBN and FRKUBNNM, the
            ' transfer kind that the defaults label 振替種別.
            If intRow = 0 Then subIdotz38_11_Display_Head(drDeta)       'Top行目にヘッダー部共通項目をセット

            ' Deleted rows are marked exactly as in the department-transfer routine: エラー in D1,
            ' gradients cleared on cells 0 to 12, and orange on the named cells.
            If CInt(drDeta.Item("DELDATE")) = 99999999 Then
                '削除されている場合、ヘッダー部の伝区をセット
                Me.MrsDENP.Item(intRow, "D1").Value = "エラー"
                Me.MrsDENP.Item(intRow, "D1").Style.TextAlign = MultiRowContentAlignment.MiddleLeft '中段左
                ' Cells 0 to 12 are addressed by position here, while the colours below use names.
                ' The two sets line up only while the template keeps that cell order.
                For intII = 0 To 12
                    Me.MrsDENP.Rows(intRow).Cells(intII).Style.GradientStyle = GradientStyle.None
                Next
                Me.MrsDENP.Item(intRow, "JAN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "JANNM").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "BUMON").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "BUMONNM").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "SUB1").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "D1").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "D2").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "KOSU").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "DKIN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "DKEI").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "UKIN").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "UKEI").Style.BackColor = Color.Orange '背景色
                Me.MrsDENP.Item(intRow, "SUB2").Style.BackColor = Color.Orange '背景色
            End If

            '商品コード
            Me.MrsDENP.Item(intRow, "JAN").Value = Format(CLng(drDeta.Item("JAN")), "#############0")
            ' Unlike the department-transfer view, the JAN pair here holds the item code and name
            ' and the BUMON pair holds that item's department. This matches the XmlEL_38_11 and
            ' XmlEL_38_12 headings.
            Me.MrsDENP.Item(intRow, "JANNM").Value = CStr(drDeta.Item("JANNM"))
            '部門コード
            Me.MrsDENP.Item(intRow, "BUMON").Value = Format(CInt(drDeta.Item("BUMON")), "###0")
            ' CStr of a DBNull name raises an exception, so every row needs a name value for both
            ' the item and the department.
            Me.MrsDENP.Item(intRow, "BUMONNM").Value = CStr(drDeta.Item("BUMONNM"))
            '振替個数
            Me.MrsDENP.Item(intRow, "KOSU").Value = Format(CInt(drDeta.Item("KOSU")), "####,##0")
            '原単価
            Me.MrsDENP.Item(intRow, "DKIN").Value = Format(CInt(drDeta.Item("DKIN")), "####,##0")
            '原価合計
            Me.MrsDENP.Item(intRow, "DKEI").Value = Format(CInt(drDeta.Item("DKEI")), "####,###,##0")
            '売単価
            Me.MrsDENP.Item(intRow, "UKIN").Value = Format(CInt(drDeta.Item("UKIN")), "####,##0")
            '売価合計
            Me.MrsDENP.Item(intRow, "UKEI").Value = Format(CInt(drDeta.Item("UKEI")), "####,###,##0")

        Next intRow

        ' The grid reappears only once all rows are written, so partly filled rows are never
        ' shown.
        MrsDENP.Visible = True

        MrsDENP.Focus()

        CntFP.mcntFPintPbar(0) = 0
        ' The progress reset mirrors the department-transfer routine: the maximum goes back to 0
        ' and the display is refreshed with 6.
        CntFP.cntsubFP_Disp(6)

    End Sub

    '-------------------------------------------------------------------------------
    '   伝票一覧表示　処理Ver38  振替(在庫－)・(在庫＋)  Displayヘッダー項目  Select分書き込み
    '-------------------------------------------------------------------------------
    Private Sub subIdotz38_11_Display_Head(ByVal Row As DataRow)
        '伝票区分
        txtKUBN.Text = Fnc38KUBN_To_Name(Row.Item("KUBN"))
        '処理店舗
        txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        '処理店舗名称
        lblTenpo_Nm.Text = fncTENPO_Get(Row.Item("TENPO"))
        '振替種別
        txtCond1.Text = Format(CInt(Row.Item("FRKUBN")), "#######0")
        '振替種別名称
        lblCond1_Nm.Text = Row.Item("FRKUBNNM")
        '担当者
        txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        '担当者名称
        lblTanto_Nm.Text = FncTANTO_Get(Row.Item("TANTO"))
        '備考
        txtBIKO.Text = Row.Item("MEMO")
        '入力日付 
        txtSDate.Text = Format(CInt(Row.Item("SDATE")), "0000/00/00")
        '伝票日付
        txtDDate.Text = Format(CInt(Row.Item("DDATE")), "0000/00/00")
        '伝票番号
        txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")

    End Sub

#End Region

#Region "Fnc"

    ''' <summary>
    ''' Callers pass Row.Item("KUBN") as an Object, which is converted to Integer on the call. Only
    ''' codes 1, 3, 11 and 12 have names. Any other code returns a single space, so the header box
    ''' shows blank rather than failing. For example, 3 gives 振替(部門) and 5 gives a space. Codes 11
    ''' and 12 are shown as マイナス and プラス.
    ''' </summary>
    Private Function Fnc38KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim rtnStr As String = " "
        '伝区Listにない場合はスペースリターン
        Select Case intKubn
            Case 1          '移動(店間)
                rtnStr = "移動(店間)"
            Case 3          '振替(部門)
                rtnStr = "振替(部門)"
            Case 11         '振替(在庫－)
                rtnStr = "振替(マイナス)"
            Case 12         '振替(在庫＋)
                rtnStr = "振替(プラス)"
        End Select
        Return rtnStr
    End Function

    '   ローカル Xmlファイル読込み・書き込み処理
    Private Sub subLOCAL_XML_Get()

        ' The settings path is always gstrAPL_PATH plus the INI folder and a fixed file name, so
        ' every user of the same application folder shares one file.
        strXml_File = gstrAPL_PATH & "\INI\" & "DENP_DISP_伝票表示.XML"

        If System.IO.File.Exists(strXml_File) Then
            ' Dir returns the matching file name without its folder. Loading goes ahead only when
            ' that name is longer than one character.
            Dim file As String = Dir(strXml_File)
            'ファイルチェック
            If 1 < Len(file) Then
                ' Any read or deserialize failure is caught and ignored. Xml設定 then keeps whatever
                ' it held before, subXml_To_Array is skipped, and the file is not rewritten on
                ' this path.
                Try '例外処理の追加。エラーが起きても先に進む。
                    ' The file is read with Shift_JIS, the same encoding used when it is written,
                    ' so the Japanese labels survive the round trip.
                    Using sr As New System.IO.StreamReader(strXml_File, Shift_JIS)
                        '逆シリアル化して、インスタンスを得る
                        Xml設定 = CType(serializer.Deserialize(sr), XmlData)
                        'ファイルを閉じる
                        sr.Close()
                    End Using
                    ' The arrays are rebuilt from the loaded settings only after Deserialize
                    ' succeeded, since an exception jumps straight to the empty Catch.
                    subXml_To_Array()
                Catch ex As Exception

                End Try
            End If
        Else
            ' Each default property is one comma-separated string with entries in the same order
            ' as these titles. There are 14 titles and a trailing comma, so the fifth entry
            ' belongs to the department-transfer screen and the sixth and seventh to stock minus
            ' and stock plus. The spaces inside each entry are part of the label text.
            Xml設定.Xmlタイトル = "発注伝票表示, 売上伝票表示, 仕入伝票表示,移動(店間移動)伝票表示, 移動(部門振替)伝票表示,移動(在庫－)伝票表示, 移動(在庫＋)伝票表示,棚卸伝票表示,売掛入金伝票表示,買掛支払伝票表示,取置伝票表示,経費伝票　　,商品組替伝票表示,受注明細表示,"
            Xml設定.Xml伝票区分 = "  伝票区分 :,   伝票区分 :,   伝票区分 :,            伝票区分 :,             伝票区分 :,          伝票区分 :,           伝票区分 :,  伝票区分 :,      伝票区分 :,      伝票区分 :,伝票区分    ,伝票区分　　,伝票区分　　　　,伝票区分,"
            Xml設定.Xml店舗 = "      発注店舗 :,   売上店舗 :,   仕入店舗 :,            出荷店舗 :,             振替店舗 :,          振替店舗 :,           振替店舗 :,  棚卸店舗 :,      入力店舗 :,      入力店舗 :,取置店舗    ,処理部署　　,組替店舗　　　　,,"
            ' The fifth entry is 元部門, and the sixth and seventh are 振替種別. The second of these
            ' matches the FRKUBN value the stock-transfer header puts in txtCond1.
            Xml設定.Xmlその他 = "      発注先 :,     得意先 :,     仕入先 :,            入荷店舗 :,               元部門 :,          振替種別 :,           振替種別 :,  端末番号 :,        得意先 :,                ,得意先      ,　　　　　　,組替種別　　　　,,"
            Xml設定.Xml担当者 = "      担当者 :,     担当者 :,     担当者 :,              担当者 :,               担当者 :,            担当者 :,             担当者 :,    担当者 :,        担当者 :,        担当者 :,担当者      ,担当者　　　,担当者　　　　　,,"
            Xml設定.Xml備考 = "          備考 :,     メモ１ :,       備考 :,                備考 :,                 備考 :,              備考 :,               備考 :,      備考 :,          備考 :,          備考 :,メモ１      ,備考　　　　,備考　　　　　　,,"
            Xml設定.Xmlその他2 = "    その他2 :,   レジ番号 :,   委託区分 :,            入荷日付 :,              その他2 :,           その他2 :,            その他2 :,    棚番号 :,       その他2 :,       その他2 :,レジ番号    ,　　　　　　,                ,,"
            Xml設定.Xmlその他3 = "    その他3 :,       客層 :,     運送料 :,             その他3 :,              その他3 :,           その他3 :,            その他3 :,  入力区分 :,       その他3 :,       その他3 :,            ,　　　　　　,                ,,"
            Xml設定.Xmlその他4 = "    その他4 :,    その他4 :,       値引 :,            入荷日 4 :,              その他4 :,           その他4 :,            その他4 :,   その他4 :,       その他4 :,       その他4 :,            ,　　　　　　,                ,,"
            Xml設定.Xml備考2 = "        備考2 :,     メモ２ :,            :,               備考2 :,                備考2 :,             備考2 :,              備考2 :,     備考2 :,         備考2 :,         備考2 :,メモ２      ,　　　　　　,                ,,"
            Xml設定.Xml処理日付 = "  発注日付 :,   売上日付 :,   仕入日付 :,            移動日付 :,             振替日付 :,          振替日付 :,           振替日付 :,  棚卸日付 :,      入金日付 :,      支払日付 :,取置日付    ,処理日付　　,組替日付        ,処理日付,"
            ' For the stock-minus and stock-plus entries this label reads 処理日付 rather than 伝票日付,
            ' so those screens caption the DDATE field differently from the others.
            Xml設定.Xml伝票日付 = "  納入日付 :,   伝票日付 :,   伝票日付 :,            伝票日付 :,             伝票日付 :,          処理日付 :,           処理日付 :,  端末番号 :,                ,                ,            ,　　　　　　,                ,,"
            Xml設定.Xml伝票番号 = "  伝票番号 :,   伝票番号 :,   伝票番号 :,            伝票番号 :,             伝票番号 :,          伝票番号 :,           伝票番号 :,  伝票番号 :,      伝票番号 :,      伝票番号 :,伝票番号    ,伝票番号　　,伝票番号        ,一連番号,"
            Xml設定.Xmlその他5 = "   合計数量 :,   合計数量 :,   合計数量 :,            合計数量 :,             合計数量 :,          合計数量 :,           合計数量 :,  合計数量 :,      合計数量 :,      合計数量 :,取置数量    ,　　　　　　,                ,,"
            Xml設定.Xmlその他6 = "   合計原価 :,   合計原価 :,   合計原価 :,            合計原価 :,             合計原価 :,          合計原価 :,           合計原価 :,  合計原価 :,      合計原価 :,      合計原価 :,取置原価    ,　　　　　　,                ,,"
            Xml設定.Xmlその他7 = "   合計売価 :,   合計売価 :,   合計売価 :,            合計売価 :,             合計売価 :,          合計売価 :,           合計売価 :,  合計売価 :,      合計売価 :,      合計売価 :,取置売価    ,　　　　　  ,                ,,"
            ' The XmlEL_ strings hold per-voucher-type lists of grid column headings, in grid
            ' position order. A blank entry leaves that heading empty.
            Xml設定.XmlEL_33 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,  仕入日,        ,        ,発注個数,原価金額,        ,売価金額,        ,仕入数量"
            Xml設定.XmlEL_34 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,    特売,        ,        ,売上数量,        ,税金区分,  売単価,売上合計,値引金額"
            Xml設定.XmlEL_36 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,    特売,        ,        ,仕入数量,  原単価,原価合計,  売単価,仕入合計,        "
            Xml設定.XmlEL_38_01 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,        ,        ,        ,移動数量,  原単価,原価合計,  売単価,売価合計,     "
            ' This list differs from the 38_11 and 38_12 lists only in the first and fifth
            ' positions, which become source and destination department. These are the columns
            ' that subIdotz38_03_Display fills with department codes.
            Xml設定.XmlEL_38_03 = "振替元部門,部門名称,部門名称,部門名称,振替先部門,部門名称,部門名称,        ,        ,        ,振替数量,  原単価,原価合計,  売単価,振替合計,   "
            Xml設定.XmlEL_38_11 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,        ,        ,        ,振替数量,  原単価,原価合計,  売単価,振替合計,     "
            Xml設定.XmlEL_38_12 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,        ,        ,        ,振替数量,  原単価,原価合計,  売単価,振替合計,     "
            Xml設定.XmlEL_39 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称, ｴﾗｰ内容,        ,        ,棚卸数量,  原単価,原価合計,  売単価,棚卸合計,        "
            Xml設定.XmlEL_40 = "　　　　　　,　　　　　,      備考,      備考,      備考,      入金科目,　　科目名称,    　　　　,　　　　　　,　　　 入金金額,  ,  ,  ,  ,  ,  ,  ,  ,"
            Xml設定.XmlEL_41 = "支払先コード,支払先名称,      備考,      備考,      備考,　　　支払科目,    科目名称,  　支払金額,  振込手数料,　　　支払合計 ,  ,  ,  ,  ,  ,  ,  ,  ,"
            Xml設定.XmlEL_71 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,    特売,        ,        ,取置数量,        ,税金区分,  売単価,売上合計,値引金額"
            Xml設定.XmlEL_TENDER = "取引明細,取引,取引,取引金額,クレジット,クレジット,回数,"
            Xml設定.XmlEL_151 = "　　　　　　,　　　　　,      備考,      備考,      備考,      経費科目,　　科目名称,    　,　　数量,　　 処理金額,  ,  ,  ,  ,  ,  ,  ,  ,"
            Xml設定.XmlEL_81 = "商品コード,商品名称,商品名称,商品名称,    部門,部門名称,部門名称,        ,        ,        ,　数量,  原単価,原価合計,  売単価,振替合計,     "
            Xml設定.XmlEL_87 = "商品コード,商品名称,数量,得意先,発注確定,伝票番号,行番号,発注先,金額,納入先,納期日付, , , , ,   "
            ' The arrays are built from the defaults before the file is written, so the screen has
            ' its labels on the first run even if the write fails.
            subXml_To_Array()

            ' False overwrites any existing file. Once the defaults are written, the next call
            ' finds the file and takes the load branch instead.
            Dim Writer As New System.IO.StreamWriter(strXml_File, False, Shift_JIS)
            serializer.Serialize(Writer, Xml設定)
            Writer.Close()
        End If

    End Sub

#End Region

End Class
