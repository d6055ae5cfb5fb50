' Handles the slip display form's lifecycle. Load either borrows an already-open Oracle connection
' or opens one through gobjCommDB, shares it with the master lookup objects, copies the XML
' initial settings and two name-table values into globals, and then fills the label and textbox
' arrays. Shown builds the function-key panel and dispatches on gintInDenpNo (and on gintInKubn
' for slip 38) to a matching Name_Disp/Make_SQL pair before running FncGet_Exec. FormClosed writes
' settings back and closes the connection only when mblnDBOpen shows this form opened it. mbln強制終了
' tells Shown to do nothing after a failed connect.
Option Strict On
Option Explicit On
Imports GrapeCity.Win.MultiRow
Imports cntFkeyPanel86.cntFkeyPanel86
Imports MultiRowMod
Imports NnsTextBox.NnsTextBox
Imports clsCommDB
Imports clsTENPO
Imports clsTANTO
Imports clsSIIRE
Imports clsKMF
Imports clsBUMON
Imports clsSNAME
Imports clsSYSTM
Imports Oracle.DataAccess.Client

Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

    ''============================================================================
    ''============================================================================
    Private Sub mfrm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ''初期設定TABLEに更新・・・OK
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "00000")
        ' Writes the current staff code, level and last CSV write folder back to the XML settings
        ' before psb共通終了 runs; the staff code is zero-padded, so 12 becomes "00012".
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        gobjCommDB.psb共通終了()

        '' データベースの切断
        If mblnDBOpen = True Then
            ' mblnDBOpen is True only when Load opened the connection itself, so a connection
            ' supplied from outside is left open for its owner.
            Call gobjCommDB.mcnnMate.Close()
        End If
    End Sub
    ''============================================================================

    Private Sub mfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' ProductVersion ▲OK
        lblVer.Text = "Ver " + Me.ProductVersion
        Me.Text = "  "

        '' ソフトパス・・・OK
        gstrAPL_PATH = Application.StartupPath
        ' The startup folder is stored on the shared DB object before pfc共通開始 and pfcDBOpen are
        ' called.
        gobjCommDB.mstrPATH = gstrAPL_PATH

        '' *** データベースの接続
        ''親・独立フォーム用・・・OK

        If Not (Me.mcnnMate.State = ConnectionState.Closed) Then
            ' A connection that is not Closed was supplied before Load, so the form reuses it and
            ' marks mblnDBOpen False so that FormClosed will not close it.
            gobjCommDB.mcnnMate = Me.mcnnMate
            mblnDBOpen = False

        Else
            ' On either failure the form closes and Load exits before any settings or lookups are
            ' read.
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If
            If gobjCommDB.pfcDBOpen = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                ' Shown checks this flag and returns at once, so no panel or query work runs on a
                ' form that could not connect.
                mbln強制終了 = True
                Me.Close()
                Exit Sub
            End If
            ' Keeps the form's own reference in step with the shared object so later code sees the
            ' same open connection.
            Me.mcnnMate = gobjCommDB.mcnnMate
            mblnDBOpen = True
        End If

        '       gobjCommDBのインスタンスclsTENPO等に渡す
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate

        gobjTenpo.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjSystm.mobjcommDB = gobjCommDB

        ''システム日付時刻・・・OK
        gobjCommDB.pfcGetSysdate()
        ' pfcGetSysdate fills mintSYSDATE and mintSYSDATE_Time, which are kept as the start date
        ' and time of this run.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        '' 初期値取得・・・OK 

        gintIni会社 = CInt(gobjCommDB.Xml初期設定.Xml会社)
        gintIni店舗 = CInt(gobjCommDB.Xml初期設定.Xml店舗)
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称

        gintIni端末 = CInt(gobjCommDB.Xml初期設定.Xml端末)
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = CLng(gobjCommDB.Xml初期設定.Xml担当者)
        gintInt複数起動 = CInt(gobjCommDB.Xml初期設定.Xml複数起動)
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_READ_Last)
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last)
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG

        gintIni端末Level = CInt(gobjCommDB.Xml初期設定.Xml端末Level)
        gintIni担当Level = CInt(gobjCommDB.Xml初期設定.Xml担当Level)
        gintIniメンテMode = CInt(gobjCommDB.Xml初期設定.XmlメンテMode)
        gblnIni実行chk = CBool(gobjCommDB.Xml初期設定.Xml実行チェック)
        gintIniSuperPassWord = CInt(gobjCommDB.Xml初期設定.XmlSuperPassWord)
        gintIniPrintNo = CInt(gobjCommDB.Xml初期設定.XmlPrintNo)
        gintIni検索 = CInt(gobjCommDB.Xml初期設定.Xml検索)
        gintIni処理店舗 = CInt(gobjCommDB.Xml初期設定.Xml処理店舗)

        '----------------------------------------------------------------------------
        '初期値取得
        '----------------------------------------------------------------------------
        '-->数値入力項目区画　－相殺処理店舗固定
        gintSyohnTenpoLock = 0
        ' Slot 0 of the shared lookup is overwritten here. The second lookup below reuses that slot.
        gobjSName.mudtSNAME(0).mintKAISYA = gintIni会社
        ' The key is company plus main code 999 and sub code 40; on success the decimal VALUE1 is
        ' converted with Convert.ToInt32, which rounds half to even, so 2.5 becomes 2 and 3.5
        ' becomes 4.
        gobjSName.mudtSNAME(0).mintMAIN = 999
        gobjSName.mudtSNAME(0).mlngSUB = 40
        If gobjSName.fncその他名_get() Then
            gintSyohnTenpoLock = Convert.ToInt32(gobjSName.mudtSNAME(0).mdecVALUE1)
        End If
        '-->数値入力項目区画
        gint払い除外店舗 = 0
        ' All three key fields are set again, so this second lookup does not depend on what the
        ' first one left in slot 0; sub code 337 fills gint払い除外店舗, and that value stays 0 when
        ' nothing is found.
        gobjSName.mudtSNAME(0).mintKAISYA = gintIni会社
        gobjSName.mudtSNAME(0).mintMAIN = 999
        gobjSName.mudtSNAME(0).mlngSUB = 337
        If gobjSName.fncその他名_get() Then
            gint払い除外店舗 = Convert.ToInt32(gobjSName.mudtSNAME(0).mdecVALUE1)
        End If

        ' Runs only after the connection and all settings are ready, so the control setup can rely
        ' on them.
        Call mfrm_Load_Sub()
    End Sub

    Private Sub mfrm_Load_Sub()

        '================================================================================
        '   ラベル配列に格納
        '================================================================================
        mudtlblArray(1) = Me.lblKubn          '区分　
        ' Labels are stored at indexes 1 to 15, and each label shares its index with the matching
        ' textbox below, so other code can address a caption and its input by one number.
        mudtlblArray(2) = Me.lblTenpo         '店舗　
        mudtlblArray(3) = Me.lblCond1        '条件１　
        mudtlblArray(4) = Me.lblTanto         '担当　
        mudtlblArray(5) = Me.lblBiko          '備考
        mudtlblArray(6) = Me.lblCond2        '条件２　
        mudtlblArray(7) = Me.lblCond3        '条件３　
        mudtlblArray(8) = Me.lblCond4        '条件４　
        mudtlblArray(9) = Me.lblBiko2        '備考　
        mudtlblArray(10) = Me.lblSDate        '開始日　
        mudtlblArray(11) = Me.lblDDate        '検索　
        mudtlblArray(12) = Me.lblDenp        '選択　
        mudtlblArray(13) = Me.lblCond5        '条件５　
        mudtlblArray(14) = Me.lblCond6        '条件６　
        mudtlblArray(15) = Me.lblCond7        '条件７　
        '================================================================================
        '   テキストボックス配列に格納
        '================================================================================
        mudttxtArray(1) = Me.txtKUBN          '区分　
        ' Same index order as the label array: index 1 is the category field, 10 the start date,
        ' 12 the selection.
        mudttxtArray(2) = Me.txtTenpo         '店舗　
        mudttxtArray(3) = Me.txtCond1        '条件１　
        mudttxtArray(4) = Me.txtTANTO         '担当　
        mudttxtArray(5) = Me.txtBIKO          '備考
        mudttxtArray(6) = Me.txtCond2        '条件２　
        mudttxtArray(7) = Me.txtCond3        '条件３　
        mudttxtArray(8) = Me.txtCond4        '条件４　
        mudttxtArray(9) = Me.txtBiko2        '備考　
        mudttxtArray(10) = Me.txtSDate        '開始日　
        mudttxtArray(11) = Me.txtDDate        '検索　
        mudttxtArray(12) = Me.txtDenp        '選択　
        mudttxtArray(13) = Me.txtCond5        '条件５　
        mudttxtArray(14) = Me.txtCond6        '条件６　
        mudttxtArray(15) = Me.txtCond7        '条件７　

        With Me
            ' KeyPreview lets the form receive function-key presses before the focused textbox or
            ' grid does.
            .KeyPreview = True                  'キーイベントをフォームで受け取る
            .StartPosition = FormStartPosition.CenterScreen '画面中央表示
            .MaximizeBox = False                'MAX  なし
            .MinimizeBox = False                'MIN　なし
            .FormBorderStyle = FormBorderStyle.Fixed3D  '境界線の種類　固定
        End With

        '******************************************************************

        With Me.MrsDENP
            .ScrollBars = ScrollBars.Vertical         ' スクロールバーを表示する
        End With

    End Sub

    Private Sub mfrm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim intCntx As Integer
        Dim blnNoDisp As Boolean = False

        '強制終了（データベース接続失敗）で閉じた画面は表示処理をしない
        If mbln強制終了 Then Exit Sub

        ' The panel is reset before any slot is configured, so settings left from an earlier
        ' display do not carry over.
        CntFP.mcntFP_Init()

        'Fkey（ファンクション）表示・・・OK
        CntFP.mcntFPintF_FUNC(0) = True
        ' Only the Back key (F1) starts enabled; the other keys get labels and colours but stay
        ' disabled until later code switches them on.
        CntFP.mcntFPintF_FUNC(C_終了) = True
        Me.CntFP.mcntFPstrL_NAME(C_終了) = "F1"
        Me.CntFP.mcntFPstrB_NAME(C_終了) = "戻る"
        Me.CntFP.mcntFPcolBColor(C_終了) = Color.LightCoral
        Me.CntFP.mcntFPcolFColor(C_終了) = Color.Black

        CntFP.mcntFPintF_FUNC(C_中止) = False
        Me.CntFP.mcntFPstrL_NAME(C_中止) = "F3"
        Me.CntFP.mcntFPstrB_NAME(C_中止) = "中止"
        Me.CntFP.mcntFPcolBColor(C_中止) = Color.LightPink
        Me.CntFP.mcntFPcolFColor(C_中止) = Color.Red

        CntFP.mcntFPintF_FUNC(C_印刷) = False
        Me.CntFP.mcntFPstrL_NAME(C_印刷) = "F5"
        Me.CntFP.mcntFPstrB_NAME(C_印刷) = "表示"
        Me.CntFP.mcntFPcolBColor(C_印刷) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_印刷) = Color.Black
        ''=================================================
        CntFP.mcntFPintF_FUNC(C_即印刷) = False
        Me.CntFP.mcntFPstrL_NAME(C_即印刷) = "F6"
        Me.CntFP.mcntFPstrB_NAME(C_即印刷) = "即印字"
        Me.CntFP.mcntFPcolBColor(C_即印刷) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_即印刷) = Color.Black
        ''=================================================
        CntFP.mcntFPintF_FUNC(C_ＰＤＦ) = False
        Me.CntFP.mcntFPstrL_NAME(C_ＰＤＦ) = "F7"
        Me.CntFP.mcntFPstrB_NAME(C_ＰＤＦ) = "ＰＤＦ"
        Me.CntFP.mcntFPcolBColor(C_ＰＤＦ) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_ＰＤＦ) = Color.Black
        ''=================================================
        CntFP.mcntFPintF_FUNC(C_ＣＳＶ) = False
        Me.CntFP.mcntFPstrL_NAME(C_ＣＳＶ) = "F8"
        Me.CntFP.mcntFPstrB_NAME(C_ＣＳＶ) = "ＣＳＶ"
        Me.CntFP.mcntFPcolBColor(C_ＣＳＶ) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_ＣＳＶ) = Color.Black

        CntFP.mcntFPintF_FUNC(C_検索) = False
        Me.CntFP.mcntFPstrL_NAME(C_検索) = "F11"
        Me.CntFP.mcntFPstrB_NAME(C_検索) = "取引"
        Me.CntFP.mcntFPcolBColor(C_検索) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(C_検索) = Color.Black

        CntFP.mcntFPintF_FUNC(C_選択) = False
        Me.CntFP.mcntFPstrL_NAME(C_選択) = "F12"
        Me.CntFP.mcntFPstrB_NAME(C_選択) = "選択"
        Me.CntFP.mcntFPcolBColor(C_選択) = Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(C_選択) = Color.DarkGreen

        ' Copies the enable flags for slots 1 to 24 into Fkey so that key handling can test them
        ' without reading the panel; slot 0 is not copied.
        For intCntx = 1 To 24
            Fkey(intCntx) = CntFP.mcntFPintF_FUNC(intCntx)
        Next

        Call subLOCAL_XML_Get()

        ' The panel is drawn only after every slot has been configured and the local XML settings
        ' have been read.
        CntFP.cntsubFP_Disp(1)

        ' The index lookup runs only when gintInMode is 0.
        If gintInMode = 0 Then

            Call subMF_Index_Get()

        End If

        Me.lblCond1_Nm.Width = 156

        Me.MrsDENP.Visible = True
        ' Each slip number sets captions with its Name_Disp routine and then builds the query with
        ' its Make_SQL routine. A number with no matching case skips both steps but leaves
        ' blnNoDisp False, so FncGet_Exec still runs.
        Select Case gintInDenpNo
            Case 33
                '仮登録メンテ
                Call subHatyu33_Name_Disp()
                Call subHacyu33_Make_SQL()
            Case 34

                Call subUrtzm34_Name_Disp()
                Call subUrtzm34_Make_SQL()

            Case 36

                Call subSitzm36_Name_Disp()
                Call subSitzm36_Make_SQL()

            Case 38
                ' Slip 38 is split again by category; a category other than 1, 3, 11 or 12 gets
                ' neither captions nor a query.
                Select Case gintInKubn
                    Case 1
                        Call subIdotz38_01_Name_Disp()
                        Call subIdotz38_01_Make_SQL()
                    Case 3
                        Call subIdotz38_03_Name_Disp()
                        Call subIdotz38_03_Make_SQL()
                    Case 11
                        Call subIdotz38_11_Name_Disp()
                        Call subIdotz38_11_Make_SQL()
                    Case 12
                        Call subIdotz38_12_Name_Disp()
                        Call subIdotz38_12_Make_SQL()
                End Select

            Case 39

                Call subTnatz39_Name_Disp()
                Call subTnatz39_Make_SQL()

            Case 40

                Call sub売掛入金40_Name_Disp()
                Call sub売掛入金40_Make_SQL()

            Case 41

                Call sub買掛支払41_Name_Disp()
                Call sub買掛支払41_Make_SQL()
                '==============================================================================
            Case 71

                Call subtrtzm71_Name_Disp()
                Call subTrtzm71_Make_SQL()
            Case 151
                ' Expense slips are shown only when gbln経費伝票 is set; otherwise blnNoDisp sends the
                ' flow to the message-and-close branch below.
                If gbln経費伝票 = True Then

                    Call sub経費伝票151_Name_Disp()
                    Call sub経費伝票151_Make_SQL()


                Else
                    blnNoDisp = True
                End If
            Case 81
                ' Product regrouping slips follow the same rule, using gbln商品組替.
                If gbln商品組替 = True Then

                    Call sub商品組替81_Name_Disp()
                    Call sub商品組替81_Make_SQL()


                Else
                    blnNoDisp = True
                End If
                ''=======================================================
            Case 234

                Call subUrtzm234_Name_Disp()
                Call subUrtzm234_Make_SQL()
            Case 236

                Call subSitzm236_Name_Disp()
                Call subSitzm236_Make_SQL()

            Case 334

                Call subUrtzm334_Name_Disp()
                Call subUrtzm334_Make_SQL()
            Case 336

                Call subSitzm336_Name_Disp()
                Call subSitzm336_Make_SQL()
            Case 87
                ' Order detail slips also depend on a flag, but the branch below shows no message
                ' for them and only closes the form.
                If gbln受注明細 = True Then
                    Call subJYTZM87_Name_Disp()
                    Call subJytzm87_Make_SQL()
                Else
                    blnNoDisp = True
                End If
            Case Else

        End Select

        If blnNoDisp = False Then
            ' When FncGet_Exec returns False the form closes and nothing is focused.
            If FncGet_Exec() Then
                Me.MrsDENP.Visible = True
                Select Case gintInDenpNo
                    Case 34
                        ' Slips 34 and 71 run a second query after the main one; their
                        ' Make_SQL_Tender routine replaces mstrSQL, and the new text is passed
                        ' straight to the tender execution.
                        Call subUrtzm34_Make_SQL_Tender()
                        Call FncSQL_DataTable_EXEC_Tender(mstrSQL)
                    Case 71
                        Call subTrtzm71_Make_SQL_Tender()
                        Call FncSQL_DataTable_EXEC_Tender(mstrSQL)
                End Select

                ' Focus goes to Back, the only key enabled during setup.
                CntFP.cntsubFP_Focus(C_終了)  '「戻る」へフォーカス
            Else
                Me.Close()
            End If
        Else
            ' Only 151 and 81 show a message here; slip 87 with its flag off closes without one.
            Select Case gintInDenpNo
                Case 151
                    MsgBox("経費伝票は表示できません。")
                Case 81
                    MsgBox("商品組替伝票は表示できません。")
            End Select
            Me.Close()
        End If

    End Sub

End Class
