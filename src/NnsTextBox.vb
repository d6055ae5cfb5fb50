'==========================================================================================
'   入力テキストボックス NnsTextBox
'   この画面の NnsTextBox は全て読み取り専用のため、デザイナーが設定する Nns* の値を保持するだけ
'==========================================================================================
Namespace Global.NnsTextBox

    ''' <summary>
    ''' Adds the Nns* properties to a standard TextBox, and nothing in this class reads them.
    ''' Setting any of them changes no input handling, formatting or validation, so the control
    ''' behaves like a plain TextBox.
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        ''' <summary>文字モード</summary>
        Public Enum CHAR_MODE
            全ﾓｰﾄﾞ
        End Enum

        ''' <summary>入力モード</summary>
        Public Enum USE_MODE
            英数ﾓｰﾄﾞ
            数値ﾓｰﾄﾞ
        End Enum

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsMode As USE_MODE
        ''' <summary>
        ''' The stored range and decimal settings are not applied to Text anywhere in this class.
        ''' </summary>
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsFormat As String
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMsg As String
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

    End Class

End Namespace
