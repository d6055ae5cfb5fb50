' Fills the MrsDENP multi-row grid and the header controls of mFrmDENP_DISP from the rows of
' mdtbData as an expense slip. sub経費伝票151_Display walks the rows in order, writes each one's
' detail cells, passes the first row to sub経費伝票151_Display_Head for the header fields, and updates
' the CntFP progress bar as it goes. Rows whose DELDATE equals 99999999 get an エラー label and
' orange cells.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Partial Public Class mFrmDENP_DISP
    Inherits System.Windows.Forms.Form

#Region "共通宣言"
    '共通宣言
#End Region

#Region "フォーム変数宣言"
#End Region

#Region "バランスリスト専用"
#End Region

#Region "データ表示"
    '------------------------------------------------------------------------------------
    '   機能      : 経費伝票データを表示します。
    '   返り値    : なし
    '   機能説明  : 
    '   備考      : 
    '------------------------------------------------------------------------------------
    Private Sub sub経費伝票151_Display()
        Dim Row As DataRow   'テーブル行
        Dim レコード数 As Integer
        Dim ｶｳﾝﾀ As Integer
        Dim ﾚｺｰﾄﾞ As Integer


        レコード数 = mdtbData.Rows.Count - 1
        ' The grid stays hidden while every cell is written and is shown again at the end.
        MrsDENP.Visible = False

        '進行状況ﾊﾞｰの設定
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        MrsDENP.RowCount = レコード数 + 1
        CntFP.mcntFPintPbar(0) = レコード数 '進行状況ﾊﾞｰ件数
        CntFP.mcntFPintPbar(1) = 0        '進行状況ﾊﾞｰ位置

        For ﾚｺｰﾄﾞ = 0 To レコード数

            CntFP.mcntFPintPbar(1) = ﾚｺｰﾄﾞ '進行状況ﾊﾞｰ位置
            CntFP.cntsubFP_Disp(6)    '進行状況ﾊﾞｰを表示

            Row = mdtbData.Rows(ﾚｺｰﾄﾞ)

            If ﾚｺｰﾄﾞ = 0 Then
                Call sub経費伝票151_Display_Head(Row)
            End If

            If CInt(Row.Item("DELDATE")) = 99999999 Then
                MrsDENP.Item(ﾚｺｰﾄﾞ, "SIIRE").Value = "エラー"
                MrsDENP.Item(ﾚｺｰﾄﾞ, "SIIRE").Style.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
                ' The gradient is removed from cells 0 to 7 so the plain orange back colour set
                ' below shows on the flagged row.
                For ｶｳﾝﾀ = 0 To 7
                    MrsDENP.Rows(ﾚｺｰﾄﾞ).Cells(ｶｳﾝﾀ).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
                Next
                MrsDENP.Item(ﾚｺｰﾄﾞ, "SIIRE").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "SIIRENM").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "KAMOKU").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "KAMOKUNM").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "BIKOU").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI1").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI2").Style.BackColor = Color.Orange
                MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI3").Style.BackColor = Color.Orange
            End If


            ' SIIRENM is blanked on every row, but SIIRE is written only on flagged rows.
            MrsDENP.Item(ﾚｺｰﾄﾞ, "SIIRENM").Value = ""
            MrsDENP.Item(ﾚｺｰﾄﾞ, "KAMOKU").Value = Format(CInt(Row("KAMOKU")), "#0")
            MrsDENP.Item(ﾚｺｰﾄﾞ, "KAMOKUNM").Value = CStr(Row("KAMOKUNM"))
            MrsDENP.Item(ﾚｺｰﾄﾞ, "BIKOU").Value = CStr(Row("BIKOU"))
            ' KEI1 is cleared. KEI2 and KEI3 show KOSU and UKEI with thousands separators; for
            ' example, 1234567 becomes "1,234,567".
            MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI1").Value = Nothing
            MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI2").Value = Format(CInt(Row("KOSU")), "####,###,##0")
            MrsDENP.Item(ﾚｺｰﾄﾞ, "KEI3").Value = Format(CInt(Row("UKEI")), "####,###,##0")

        Next

        MrsDENP.Visible = True
        MrsDENP.Focus()

        '進行状況ﾊﾞｰの表示
        CntFP.mcntFPintPbar(0) = 0        '進行状況ﾊﾞｰ件数
        CntFP.cntsubFP_Disp(6)    '進行状況ﾊﾞｰを表示

    End Sub


    Private Sub sub経費伝票151_Display_Head(ByVal Row As DataRow)


        '伝票区分
        txtKUBN.Text = "経費伝票"
        '店舗
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        '店舗名
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        '担当
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        '担当名
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        '納品日
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")

        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

    End Sub

#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and not from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
