'==========================================================================================
'   ファンクションキーパネル cntFkeyPanel86
'   上段：メッセージと進行状況バー、下２段：F1～F24 のボタン
'   配列はキー番号（1～24）で引く。設定後 cntsubFP_Disp(1) でボタンに反映する
'==========================================================================================
Namespace Global.cntFkeyPanel86

    ''' <summary>
    ''' Callers fill the public arrays and then call cntsubFP_Disp to push them to the controls.
    ''' Clicks go through cntFkey_Down_Chk, which raises cntFkey_Down only for enabled keys.
    ''' </summary>
    Public Class cntFkeyPanel86
        Inherits UserControl

#Region "フィールド"

        ''' <summary>
        ''' All five arrays hold 25 slots. Only 1 to 24 reach buttons; slot 0 is just reset by
        ''' mcntFP_Init.
        ''' </summary>
        Public mcntFPintF_FUNC(24) As Boolean       '使用可否
        Public mcntFPstrL_NAME(24) As String        'キー名（F1 など）
        Public mcntFPstrB_NAME(24) As String        'ボタン名（戻る など）
        Public mcntFPcolBColor(24) As Color         '背景色
        Public mcntFPcolFColor(24) As Color         '文字色
        Public mcntFPstrMsg As String = ""          'メッセージ
        Public mcntFPintPbar(1) As Integer          '進行状況 (0)最大 (1)現在

        ''' <summary>使用可のファンクションキーが押された（e はキー番号）</summary>
        Public Event cntFkey_Down(ByVal e As Integer)

        ''' <summary>
        ''' Slot 0 is never created and stays Nothing.
        ''' </summary>
        Private ReadOnly mbtnFKEY(24) As Button
        Private ReadOnly mlblMSG As New Label With {.Location = New Point(2, 2), .Size = New Size(590, 20), .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly mpbrBAR As New ProgressBar With {.Location = New Point(596, 4), .Size = New Size(198, 16), .Visible = False}

#End Region

#Region "メソッド"

        Public Sub New()
            Size = New Size(798, 92)
            Controls.Add(mlblMSG)
            Controls.Add(mpbrBAR)
            For intKEY As Integer = 1 To 24
                ' Twelve buttons per row. Key 13 gives column (12 Mod 12) = 0 and row (12 \ 12) =
                ' 1, so its Location is (1, 58).
                mbtnFKEY(intKEY) = New Button With {.Tag = intKEY, .Size = New Size(66, 34),
                                                    .Location = New Point(1 + ((intKEY - 1) Mod 12) * 66, 24 + ((intKEY - 1) \ 12) * 34)}
                ' The key number comes from the Tag, so one lambda serves every button. The
                ' enabled flag is checked again before the event is raised.
                AddHandler mbtnFKEY(intKEY).Click, Sub(sender As Object, e As EventArgs) cntFkey_Down_Chk(CInt(CType(sender, Button).Tag))
                Controls.Add(mbtnFKEY(intKEY))
            Next
            ' Resets only the arrays. The buttons show their default look until cntsubFP_Disp(1)
            ' is called.
            mcntFP_Init()
        End Sub

        ''' <summary>全キーを未使用・名称なしに戻し、メッセージと進行状況を消す</summary>
        Public Sub mcntFP_Init()
            For intKEY As Integer = 0 To 24
                mcntFPintF_FUNC(intKEY) = False
                mcntFPstrL_NAME(intKEY) = ""
                mcntFPstrB_NAME(intKEY) = ""
                mcntFPcolBColor(intKEY) = SystemColors.Control
                mcntFPcolFColor(intKEY) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
        End Sub

        ''' <summary>
        ''' 表示：1 = ボタン、5 = メッセージ、6 = 進行状況（最大が 0 なら消す）
        ''' </summary>
        Public Sub cntsubFP_Disp(ByVal intMODE As Integer)
            ' Any mode other than 1, 5 or 6 does nothing.
            Select Case intMODE
                Case 1
                    For intKEY As Integer = 1 To 24
                        With mbtnFKEY(intKEY)
                            .Text = mcntFPstrL_NAME(intKEY) & vbCrLf & mcntFPstrB_NAME(intKEY)
                            .Enabled = mcntFPintF_FUNC(intKEY)
                            .BackColor = mcntFPcolBColor(intKEY)
                            .ForeColor = mcntFPcolFColor(intKEY)
                        End With
                    Next
                Case 5
                    mlblMSG.Text = mcntFPstrMsg
                Case 6
                    mpbrBAR.Visible = mcntFPintPbar(0) > 0
                    If mpbrBAR.Visible Then
                        mpbrBAR.Maximum = mcntFPintPbar(0)
                        ' Clamped so a current count above the maximum shows a full bar. For
                        ' example, a maximum of 10 and a current of 15 displays 10.
                        mpbrBAR.Value = Math.Min(mcntFPintPbar(1), mcntFPintPbar(0))
                    End If
            End Select
        End Sub

        ''' <summary>キー intKEY が使用可なら cntFkey_Down を起こす</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKEY As Integer)
            ' A key outside 0 to 24 throws IndexOutOfRangeException.
            If mcntFPintF_FUNC(intKEY) Then
                RaiseEvent cntFkey_Down(intKEY)
            End If
        End Sub

        ''' <summary>キー intKEY のボタンにフォーカスを移す</summary>
        Public Sub cntsubFP_Focus(ByVal intKEY As Integer)
            ' Key 0 refers to the button slot that is never created, so it fails with a null
            ' reference.
            mbtnFKEY(intKEY).Focus()
        End Sub

#End Region

    End Class

End Namespace
