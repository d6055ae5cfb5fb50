'==========================================================================================
'   起動処理：コマンドラインの伝票キーを伝票表示画面に渡して表示する
'   引数の順： 伝票No 区分 会社 処理日付 店舗 仕入先 SEQ レジNo 顧客 伝票番号（省略した分は画面の既定値）
'==========================================================================================
Module modMain

    Public Sub Main(ByVal strARGS() As String)
        Dim frm As New mFrmDENP_DISP
        Dim strKEY() As String = {"gintInDenpNo", "gintInKubn", "gintInKaisya", "gintInSdate", "gintInTenpo",
                                  "gintInSiire", "gintInSEQ", "gintInREGNO", "glngInKYAKU", "gintInDenp"}
        For intWK As Integer = 0 To strARGS.Length - 1
            ' Argument i sets the form member named strKEY(i) by late binding, converting the
            ' string to that member's type; an eleventh argument runs past strKEY and throws.
            CallByName(frm, strKEY(intWK), CallType.Let, strARGS(intWK))
        Next
        Application.Run(frm)
    End Sub

End Module
