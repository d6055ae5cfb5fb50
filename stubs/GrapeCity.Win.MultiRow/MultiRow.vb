'==========================================================================================
' GrapeCity.Win.MultiRow のスタンドイン（代替品）です。
' 本物のグリッド部品（GrapeCity MultiRow）はこの環境では入手できないため、伝票表示のテンプレート
' （FrmDenp_Disp_通常・入払・受注・Tender）と画面が使う型とメンバーだけを、呼び出し側から起こして
' 実装しています。テンプレートのセル配置・値・スタイルを保持し、列ヘッダーと各行のセルを
' 位置・大きさ・背景色・文字色・フォント・文字位置・罫線のとおりに描画します（グラデーションは描きません）。
'==========================================================================================
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

#Region "列挙型"

Public Enum LineStyle
    None
    Thin
    Hair
End Enum

Public Enum MultiRowContentAlignment
    MiddleLeft
    MiddleCenter
    MiddleRight
End Enum

Public Enum TextEffect
    Flat
End Enum

Public Enum MultiRowTriState
    [True]
    [False]
End Enum

Public Enum MultiRowTextImageRelation
    Overlay
End Enum

Public Enum ResizeMode
    None
End Enum

Public Enum MultiRowSelectionMode
    None
End Enum

Public Enum HoverDirection
    None
End Enum

Public Enum ImeSentenceMode
    None
    Conversation
    [On]
End Enum

Public Enum GradientStyle
    None
    Linear
    Horizontal
    Rectangular
    RectangleBackwardDiagonal
    ForwardDiagonal
End Enum

Public Enum GradientDirection
    Horizontal
    Backward
End Enum

Public Enum ClipboardCopyMode
    Disable
End Enum

#End Region

#Region "罫線・スタイル"

''' <summary>罫線１本（線種と色）</summary>
Public Structure Line
    Public ReadOnly Style As LineStyle
    Public ReadOnly Color As Color

    Public Sub New(ByVal lineStyle As LineStyle, ByVal lineColor As Color)
        Style = lineStyle
        Color = lineColor
    End Sub
End Structure

''' <summary>セルの罫線（Outline は辺の指定がないときに使う）</summary>
Public Class Border
    Public Property Outline As Line
    Public Property Top As Line
    Public Property Bottom As Line
    Public Property Left As Line
    Public Property Right As Line
End Class

''' <summary>セルのスタイル。描画には BackColor・ForeColor・Font・TextAlign・Border を使う</summary>
Public Class CellStyle
    Public Property BackColor As Color
    Public Property ForeColor As Color
    Public Property Font As Font
    Public Property TextAlign As MultiRowContentAlignment
    Public Property Border As Border
    Public Property ImageAlign As MultiRowContentAlignment
    Public Property TextAngle As Single
    Public Property TextEffect As TextEffect
    Public Property TextImageRelation As MultiRowTextImageRelation
    Public Property TextIndent As Integer
    Public Property WordWrap As MultiRowTriState
    Public Property Multiline As MultiRowTriState
    Public Property ImeMode As ImeMode
    Public Property ImeSentenceMode As ImeSentenceMode
    Public Property DisabledForeColor As Color
    Public Property DisabledBackColor As Color
    Public Property GradientStyle As GradientStyle
    Public Property GradientDirection As GradientDirection
    Public Property GradientColors As Color()
    Public Property PatternColor As Color

    Public Function Clone() As CellStyle
        Return CType(MemberwiseClone(), CellStyle)
    End Function
End Class

#End Region

#Region "セル"

Public MustInherit Class Cell
    Public Property Name As String = ""
    Public Property Location As Point
    Public Property Size As Size
    Public Property Style As New CellStyle
    Public Property TabIndex As Integer
    Public Property Selectable As Boolean = True
    Public Property ResizeMode As ResizeMode
    Public Property SelectionMode As MultiRowSelectionMode
    Public Property DataField As String
    ''' <summary>
    ''' Setting Value does not repaint this grid, so new text appears only at the next paint;
    ''' GcMultiRow refreshes the cell when its value changes.
    ''' </summary>
    Public Property Value As Object

    ''' <summary>行ごとに値とスタイルを持たせるため、スタイルごと複製する</summary>
    Friend Function Clone() As Cell
        Dim objCell As Cell = CType(MemberwiseClone(), Cell)
        objCell.Style = Style.Clone()
        Return objCell
    End Function

    ''' <summary>表示文字列（intRow は 0 から始まる行番号）</summary>
    Friend Overridable Function fncText(ByVal intRow As Integer) As String
        Return If(Value Is Nothing, "", Value.ToString())
    End Function
End Class

''' <summary>
''' No cell here can be selected or edited, even though Selectable and TabIndex are stored; in
''' GcMultiRow a TextBoxCell opens a text box editor when it is edited.
''' </summary>
Public Class TextBoxCell
    Inherits Cell
End Class

Public Class HeaderCell
    Inherits Cell
    Public Property FlatStyle As FlatStyle
    Public Property HoverDirection As HoverDirection
End Class

Public Class ColumnHeaderCell
    Inherits HeaderCell
End Class

''' <summary>行ヘッダー：ValueFormat の %1% を行番号（1 から）に置き換えて表示する</summary>
Public Class RowHeaderCell
    Inherits HeaderCell
    Public Property ShowIndicator As Boolean
    Public Property ValueFormat As String = ""

    Friend Overrides Function fncText(ByVal intRow As Integer) As String
        Return ValueFormat.Replace("%1%", CStr(intRow + 1))
    End Function
End Class

''' <summary>セルの一覧。番号とセル名（Name）の両方で引ける</summary>
Public Class CellCollection
    Inherits List(Of Cell)

    Default Public Overloads ReadOnly Property Item(ByVal strName As String) As Cell
        Get
            Return Find(Function(objCell) objCell.Name = strName)
        End Get
    End Property
End Class

#End Region

#Region "セクション・テンプレート"

Public Class Section
    Public ReadOnly Property Cells As New CellCollection
    Public Property Height As Integer
    Public Property Border As Border
    Public Property Name As String
    Public Property BackColor As Color
    Public Property DefaultCellStyle As CellStyle
End Class

Public Class ColumnHeaderSection
    Inherits Section
End Class

Public Class Row
    Inherits Section

    ''' <summary>テンプレートの行から、セルを複製した新しい１行を作る</summary>
    Friend Function fncRow_Copy() As Row
        Dim objRow As New Row With {.Height = Height, .Border = Border, .Name = Name, .BackColor = BackColor, .DefaultCellStyle = DefaultCellStyle}
        For Each objCell As Cell In Cells
            objRow.Cells.Add(objCell.Clone())
        Next
        Return objRow
    End Function
End Class

Public Class Template
    Inherits Component

    Public ReadOnly Property Row As New Row
    Public ReadOnly Property ColumnHeaders As New List(Of ColumnHeaderSection)
    Public Property Width As Integer
    ''' <summary>
    ''' This is stored only: every row here is drawn from its cells' own Style, so alternate rows
    ''' look alike, whereas GcMultiRow applies this style to every other row.
    ''' </summary>
    Public Property AlternatingRowsDefaultCellStyle As CellStyle
End Class

#End Region

#Region "グリッド"

Public Class GcMultiRow
    Inherits Control
    Implements ISupportInitialize

    Private mobjTemplate As Template
    Private ReadOnly mobjScroll As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False}

    ''' <summary>
    ''' These switches are stored and never read, so this grid has no clipboard, row adding, row
    ''' deleting, resizing or zooming; GcMultiRow enables or blocks each of those by them.
    ''' </summary>
    Public Property AllowClipboard As Boolean
    Public Property AllowUserToAddRows As Boolean
    Public Property AllowUserToDeleteRows As Boolean
    Public Property AllowUserToResize As Boolean
    Public Property AllowUserToZoom As Boolean
    Public Property ClipboardCopyMode As ClipboardCopyMode
    ''' <summary>
    ''' ScrollBars is never read: the vertical bar appears only when rows overflow, and there is no
    ''' horizontal bar, whereas GcMultiRow shows the bars this property selects.
    ''' </summary>
    Public Property ScrollBars As ScrollBars
    Public ReadOnly Property Rows As New List(Of Row)
    Public ReadOnly Property ColumnHeaders As New List(Of ColumnHeaderSection)

    Public Sub New()
        DoubleBuffered = True
        Controls.Add(mobjScroll)
        AddHandler mobjScroll.ValueChanged, Sub() Invalidate()
    End Sub

    ''' <summary>テンプレートを設定すると、その列ヘッダーを並べ、行を空にする</summary>
    Public Property Template As Template
        Get
            Return mobjTemplate
        End Get
        Set(ByVal value As Template)
            mobjTemplate = value
            ColumnHeaders.Clear()
            ColumnHeaders.AddRange(value.ColumnHeaders)
            RowCount = 0
        End Set
    End Property

    ''' <summary>行数。増やした行はテンプレートの行セルの複製を持つ</summary>
    Public Property RowCount As Integer
        Get
            Return Rows.Count
        End Get
        Set(ByVal value As Integer)
            If Rows.Count > value Then Rows.RemoveRange(value, Rows.Count - value)
            Do While Rows.Count < value
                Rows.Add(mobjTemplate.Row.fncRow_Copy())
            Loop
            subScroll_Set()
            Invalidate()
        End Set
    End Property

    Default Public ReadOnly Property Item(ByVal intRow As Integer, ByVal strCell As String) As Cell
        Get
            Return Rows(intRow).Cells(strCell)
        End Get
    End Property

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    ''' <summary>見出しの高さ（列ヘッダーセクションの合計）</summary>
    Private Function fncHead_Height() As Integer
        Dim intHeight As Integer = 0
        For Each objSection As ColumnHeaderSection In ColumnHeaders
            intHeight += objSection.Height
        Next
        Return intHeight
    End Function

    ''' <summary>表示しきれない行があるときだけ縦スクロールバーを出す（1 目盛り = 1 行）</summary>
    Private Sub subScroll_Set()
        If mobjTemplate Is Nothing OrElse mobjTemplate.Row.Height <= 0 Then Return
        Dim intVisible As Integer = Math.Max(1, (ClientSize.Height - fncHead_Height()) \ mobjTemplate.Row.Height)
        mobjScroll.Visible = Rows.Count > intVisible
        mobjScroll.Maximum = Math.Max(0, Rows.Count - 1)
        mobjScroll.LargeChange = intVisible
        If mobjScroll.Value > Math.Max(0, Rows.Count - intVisible) Then mobjScroll.Value = Math.Max(0, Rows.Count - intVisible)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        subScroll_Set()
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If mobjTemplate Is Nothing Then Return
        Dim intTop As Integer = 0
        For Each objSection As ColumnHeaderSection In ColumnHeaders
            subSection_Draw(e.Graphics, objSection, 0, intTop)
            intTop += objSection.Height
        Next
        e.Graphics.SetClip(New Rectangle(0, intTop, ClientSize.Width, ClientSize.Height - intTop))
        For intRow As Integer = mobjScroll.Value To Rows.Count - 1
            Dim intY As Integer = intTop + (intRow - mobjScroll.Value) * Rows(intRow).Height
            If intY > ClientSize.Height Then Exit For
            subSection_Draw(e.Graphics, Rows(intRow), intRow, intY)
        Next
    End Sub

    Private Sub subSection_Draw(ByVal g As Graphics, ByVal objSection As Section, ByVal intRow As Integer, ByVal intY As Integer)
        For Each objCell As Cell In objSection.Cells
            If objCell.Size.Width <= 0 OrElse objCell.Size.Height <= 0 Then Continue For
            Dim rect As New Rectangle(objCell.Location.X, intY + objCell.Location.Y, objCell.Size.Width, objCell.Size.Height)
            Dim objStyle As CellStyle = objCell.Style
            If Not objStyle.BackColor.IsEmpty Then
                Using br As New SolidBrush(objStyle.BackColor)
                    g.FillRectangle(br, rect)
                End Using
            End If
            Dim flgText As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine
            Select Case objStyle.TextAlign
                Case MultiRowContentAlignment.MiddleCenter
                    flgText = flgText Or TextFormatFlags.HorizontalCenter
                Case MultiRowContentAlignment.MiddleRight
                    flgText = flgText Or TextFormatFlags.Right
            End Select
            TextRenderer.DrawText(g, objCell.fncText(intRow), If(objStyle.Font, Font), rect,
                                  If(objStyle.ForeColor.IsEmpty, ForeColor, objStyle.ForeColor), flgText)
            If objStyle.Border IsNot Nothing Then
                With objStyle.Border
                    subLine_Draw(g, .Top, .Outline, rect.Left, rect.Top, rect.Right - 1, rect.Top)
                    subLine_Draw(g, .Bottom, .Outline, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                    subLine_Draw(g, .Left, .Outline, rect.Left, rect.Top, rect.Left, rect.Bottom - 1)
                    subLine_Draw(g, .Right, .Outline, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                End With
            End If
        Next
    End Sub

    ''' <summary>辺の罫線を引く。辺の指定がなければ Outline を使う</summary>
    Private Sub subLine_Draw(ByVal g As Graphics, ByVal objSide As Line, ByVal objOutline As Line,
                             ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim objLine As Line = If(objSide.Style = LineStyle.None, objOutline, objSide)
        If objLine.Style = LineStyle.None Then Return
        Using pen As New Pen(objLine.Color)
            g.DrawLine(pen, x1, y1, x2, y2)
        End Using
    End Sub

End Class

#End Region
