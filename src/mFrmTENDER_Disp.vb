'==========================================================================================
'   取引明細表示（F11）：売上伝票(34)・取置伝票(71)の支払内訳を一覧表示する
'   呼出し元が mstrTender（(0)タイトル (1)～(6)列見出し）と mdtbTender（内訳行）を設定して表示する
'==========================================================================================
Public Class mFrmTENDER_Disp

#Region "変数"

    Public mstrTender() As String           '見出し
    Public mdtbTender As DataTable          '取引明細（KEI, KEINM, KINGAKU, CREJIT, CREJITNM, KAISU, DELDATE）

    ''' <summary>
    ''' Function-key slot 1, which mfrm_Shown labels F1 and "戻る" and which the key handler maps back
    ''' from the F1 key.
    ''' </summary>
    Private Const C_終了 As Integer = 1     ' ＦＮＣＫＥＹ(1)

#End Region

#Region "メソッド"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The caller must set mstrTender (at least seven entries) and mdtbTender before the form is
    ''' shown, because this handler reads both at once.
    ''' </summary>
    Private Sub mfrm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Fkey（ファンクション）表示
        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(C_終了) = True
        CntFP.mcntFPstrL_NAME(C_終了) = "F1"
        CntFP.mcntFPstrB_NAME(C_終了) = "戻る"
        CntFP.mcntFPcolBColor(C_終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(C_終了) = Color.Black
        CntFP.cntsubFP_Disp(1)

        'タイトル・列見出し
        lblTITLE.Text = mstrTender(0)
        ' Entry intWK goes to header cell intWK - 1, so mstrTender(1) fills cell 0 and
        ' mstrTender(6) fills cell 5.
        For intWK As Integer = 1 To 6
            MrsTENDER.ColumnHeaders(0).Cells(intWK - 1).Value = mstrTender(intWK)
        Next

        Call subTender_Display()

        CntFP.cntsubFP_Focus(C_終了)  '「戻る」へフォーカス

    End Sub

    ''' <summary>
    ''' 取引明細を１行ずつ表示する。DELDATE 99999999 の行はオレンジで表示
    ''' </summary>
    Private Sub subTender_Display()
        Dim intRow As Integer
        ' An empty table gives -1, so RowCount becomes 0 and the loop is skipped.
        Dim intMax As Integer = mdtbTender.Rows.Count - 1
        Dim Row As DataRow

        MrsTENDER.RowCount = intMax + 1
        For intRow = 0 To intMax
            Row = mdtbTender.Rows(intRow)
            ' Each row needs numeric DELDATE, KEI, KINGAKU, CREJIT and KAISU values that CInt can
            ' convert.
            If CInt(Row("DELDATE")) = 99999999 Then
                For Each strCell As String In New String() {"KEI", "KEINM", "KINGAKU", "CREJIT", "CREJITNM", "KAISU"}
                    MrsTENDER(intRow, strCell).Style.BackColor = Color.Orange
                Next
            End If
            MrsTENDER(intRow, "KEI").Value = Format(CInt(Row("KEI")), "#0")
            MrsTENDER(intRow, "KEINM").Value = CStr(Row("KEINM"))
            MrsTENDER(intRow, "KINGAKU").Value = Format(CInt(Row("KINGAKU")), "###,###,##0")
            MrsTENDER(intRow, "CREJIT").Value = Format(CInt(Row("CREJIT")), "#0")
            MrsTENDER(intRow, "CREJITNM").Value = CStr(Row("CREJITNM"))
            MrsTENDER(intRow, "KAISU").Value = Format(CInt(Row("KAISU")), "#0")
        Next
    End Sub

    Private Sub mfrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '   ファンクションキー (F1(112)-F24(135))
        If (e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24) Then
            ' Keys.F1 maps to 1 and Keys.F24 to 24. For example, F1 (112) becomes 112 - 112 + 1 =
            ' 1, which matches C_終了.
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        ' Only slot 1 closes the form. Other function keys do nothing here.
        If e = C_終了 Then
            Me.Close()    'フォームオブジェクトを閉じる
        End If
    End Sub

#End Region

End Class
