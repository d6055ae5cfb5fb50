<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.ComponentModel.ToolboxItem(True)>
Partial Class FrmDenp_Disp_Tender
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレート モデルのオーバーライドは、コンポーネント デザイナで必須です。
    'コンポーネント デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents KEI As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KEINM As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KINGAKU As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents CREJIT As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents CREJITNM As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KAISU As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents LINE As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell

    Public Sub New()
        MyBase.New()
        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim ColumnHeaderCellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border10 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border11 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border12 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border13 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border14 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DataCellsTemplateCellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border15 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim AlternatingRowsDefaultCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.KEI = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KEINM = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KINGAKU = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.CREJIT = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.CREJITNM = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KAISU = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.LINE = New GrapeCity.Win.MultiRow.RowHeaderCell()
        '
        'Row
        '
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.Black)
        Row.Border = Border1
        Row.Cells.Add(Me.KEI)
        Row.Cells.Add(Me.KEINM)
        Row.Cells.Add(Me.KINGAKU)
        Row.Cells.Add(Me.CREJIT)
        Row.Cells.Add(Me.CREJITNM)
        Row.Cells.Add(Me.KAISU)
        Row.Cells.Add(Me.LINE)
        Row.Height = 18
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Height = 22
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(42, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(190, 22)
        ColumnHeaderCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle1.Border = Border2
        ColumnHeaderCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle1.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle1.TextAngle = 0!
        ColumnHeaderCellStyle1.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle1.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle1.TextIndent = 0
        ColumnHeaderCellStyle1.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell1.Style = ColumnHeaderCellStyle1
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "取引種別"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(157, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(0, 22)
        ColumnHeaderCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle2.Border = Border3
        ColumnHeaderCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle2.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle2.TextAngle = 0!
        ColumnHeaderCellStyle2.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle2.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle2.TextIndent = 0
        ColumnHeaderCellStyle2.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell6.Style = ColumnHeaderCellStyle2
        Me.ColumnHeaderCell6.TabIndex = 1
        Me.ColumnHeaderCell6.Value = "取引種別"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(232, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(90, 22)
        ColumnHeaderCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle3.Border = Border4
        ColumnHeaderCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle3.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle3.TextAngle = 0!
        ColumnHeaderCellStyle3.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle3.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle3.TextIndent = 0
        ColumnHeaderCellStyle3.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell2.Style = ColumnHeaderCellStyle3
        Me.ColumnHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell2.Value = "取引金額"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(322, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(192, 22)
        ColumnHeaderCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle4.Border = Border5
        ColumnHeaderCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle4.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle4.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle4.TextAngle = 0!
        ColumnHeaderCellStyle4.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle4.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle4.TextIndent = 0
        ColumnHeaderCellStyle4.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell3.Style = ColumnHeaderCellStyle4
        Me.ColumnHeaderCell3.TabIndex = 0
        Me.ColumnHeaderCell3.Value = "クレジット内容"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(495, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(0, 22)
        ColumnHeaderCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle5.Border = Border6
        ColumnHeaderCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle5.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle5.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle5.TextAngle = 0!
        ColumnHeaderCellStyle5.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle5.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle5.TextIndent = 0
        ColumnHeaderCellStyle5.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell7.Style = ColumnHeaderCellStyle5
        Me.ColumnHeaderCell7.TabIndex = 2
        Me.ColumnHeaderCell7.Value = "クレジット内容"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(514, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(50, 22)
        ColumnHeaderCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ColumnHeaderCellStyle6.Border = Border7
        ColumnHeaderCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle6.ForeColor = System.Drawing.SystemColors.Info
        ColumnHeaderCellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle6.TextAngle = 0!
        ColumnHeaderCellStyle6.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle6.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle6.TextIndent = 0
        ColumnHeaderCellStyle6.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell4.Style = ColumnHeaderCellStyle6
        Me.ColumnHeaderCell4.TabIndex = 0
        Me.ColumnHeaderCell4.Value = "回数"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell5.HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(42, 22)
        ColumnHeaderCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ColumnHeaderCellStyle7.Border = Border8
        ColumnHeaderCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderCellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCellStyle7.TextAngle = 0!
        ColumnHeaderCellStyle7.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        ColumnHeaderCellStyle7.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        ColumnHeaderCellStyle7.TextIndent = 0
        ColumnHeaderCellStyle7.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.ColumnHeaderCell5.Style = ColumnHeaderCellStyle7
        Me.ColumnHeaderCell5.TabIndex = 0
        '
        'KEI
        '
        Me.KEI.Location = New System.Drawing.Point(42, 0)
        Me.KEI.Name = "KEI"
        Me.KEI.Selectable = False
        Me.KEI.Size = New System.Drawing.Size(50, 18)
        DataCellsTemplateCellStyle1.BackColor = System.Drawing.SystemColors.Window
        Border9.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border9.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border9.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border9.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle1.Border = Border9
        DataCellsTemplateCellStyle1.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle1.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle1.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        DataCellsTemplateCellStyle1.TextAngle = 0!
        DataCellsTemplateCellStyle1.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle1.TextIndent = 0
        DataCellsTemplateCellStyle1.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.KEI.Style = DataCellsTemplateCellStyle1
        Me.KEI.TabIndex = 0
        Me.KEI.Value = "12345"
        '
        'KEINM
        '
        Me.KEINM.DataField = "KEINM"
        Me.KEINM.Location = New System.Drawing.Point(92, 0)
        Me.KEINM.Name = "KEINM"
        Me.KEINM.Selectable = False
        Me.KEINM.Size = New System.Drawing.Size(140, 18)
        DataCellsTemplateCellStyle2.BackColor = System.Drawing.SystemColors.Window
        Border10.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border10.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border10.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border10.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle2.Border = Border10
        DataCellsTemplateCellStyle2.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle2.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle2.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        DataCellsTemplateCellStyle2.TextAngle = 0!
        DataCellsTemplateCellStyle2.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle2.TextIndent = 0
        DataCellsTemplateCellStyle2.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.KEINM.Style = DataCellsTemplateCellStyle2
        Me.KEINM.TabIndex = 0
        '
        'KINGAKU
        '
        Me.KINGAKU.Location = New System.Drawing.Point(232, 0)
        Me.KINGAKU.Name = "KINGAKU"
        Me.KINGAKU.Selectable = False
        Me.KINGAKU.Size = New System.Drawing.Size(90, 18)
        DataCellsTemplateCellStyle3.BackColor = System.Drawing.SystemColors.Window
        Border11.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border11.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border11.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border11.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle3.Border = Border11
        DataCellsTemplateCellStyle3.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle3.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle3.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        DataCellsTemplateCellStyle3.TextAngle = 0!
        DataCellsTemplateCellStyle3.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle3.TextIndent = 0
        DataCellsTemplateCellStyle3.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.KINGAKU.Style = DataCellsTemplateCellStyle3
        Me.KINGAKU.TabIndex = 0
        '
        'CREJIT
        '
        Me.CREJIT.Location = New System.Drawing.Point(322, 0)
        Me.CREJIT.Name = "CREJIT"
        Me.CREJIT.Selectable = False
        Me.CREJIT.Size = New System.Drawing.Size(50, 18)
        DataCellsTemplateCellStyle4.BackColor = System.Drawing.SystemColors.Window
        Border12.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border12.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border12.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border12.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle4.Border = Border12
        DataCellsTemplateCellStyle4.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle4.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle4.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        DataCellsTemplateCellStyle4.TextAngle = 0!
        DataCellsTemplateCellStyle4.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle4.TextIndent = 0
        DataCellsTemplateCellStyle4.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.CREJIT.Style = DataCellsTemplateCellStyle4
        Me.CREJIT.TabIndex = 0
        '
        'CREJITNM
        '
        Me.CREJITNM.Location = New System.Drawing.Point(372, 0)
        Me.CREJITNM.Name = "CREJITNM"
        Me.CREJITNM.Selectable = False
        Me.CREJITNM.Size = New System.Drawing.Size(142, 18)
        DataCellsTemplateCellStyle5.BackColor = System.Drawing.SystemColors.Window
        Border13.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border13.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border13.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border13.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle5.Border = Border13
        DataCellsTemplateCellStyle5.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle5.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle5.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        DataCellsTemplateCellStyle5.TextAngle = 0!
        DataCellsTemplateCellStyle5.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle5.TextIndent = 0
        DataCellsTemplateCellStyle5.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.CREJITNM.Style = DataCellsTemplateCellStyle5
        Me.CREJITNM.TabIndex = 0
        '
        'KAISU
        '
        Me.KAISU.Location = New System.Drawing.Point(514, 0)
        Me.KAISU.Name = "KAISU"
        Me.KAISU.Selectable = False
        Me.KAISU.Size = New System.Drawing.Size(50, 18)
        DataCellsTemplateCellStyle6.BackColor = System.Drawing.SystemColors.Window
        Border14.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border14.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border14.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        Border14.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Hair, System.Drawing.Color.LightGray)
        DataCellsTemplateCellStyle6.Border = Border14
        DataCellsTemplateCellStyle6.DisabledForeColor = System.Drawing.SystemColors.GrayText
        DataCellsTemplateCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataCellsTemplateCellStyle6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        DataCellsTemplateCellStyle6.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        DataCellsTemplateCellStyle6.Multiline = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        DataCellsTemplateCellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        DataCellsTemplateCellStyle6.TextAngle = 0!
        DataCellsTemplateCellStyle6.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle6.TextIndent = 0
        DataCellsTemplateCellStyle6.WordWrap = CType(1, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.KAISU.Style = DataCellsTemplateCellStyle6
        Me.KAISU.TabIndex = 0
        '
        'LINE
        '
        Me.LINE.Location = New System.Drawing.Point(0, 0)
        Me.LINE.Name = "LINE"
        Me.LINE.ShowIndicator = False
        Me.LINE.Size = New System.Drawing.Size(42, 18)
        DataCellsTemplateCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataCellsTemplateCellStyle7.Border = Border15
        DataCellsTemplateCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataCellsTemplateCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataCellsTemplateCellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        DataCellsTemplateCellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        DataCellsTemplateCellStyle7.TextAngle = 0!
        DataCellsTemplateCellStyle7.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        DataCellsTemplateCellStyle7.TextImageRelation = CType(4, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        DataCellsTemplateCellStyle7.TextIndent = 0
        DataCellsTemplateCellStyle7.WordWrap = CType(2, GrapeCity.Win.MultiRow.MultiRowTriState)
        Me.LINE.Style = DataCellsTemplateCellStyle7
        Me.LINE.TabIndex = 0
        Me.LINE.ValueFormat = "%1%"
        '
        'AlternatingRowsDefaultCellStyle
        '
        AlternatingRowsDefaultCellStyle1.BackColor = System.Drawing.Color.White
        AlternatingRowsDefaultCellStyle1.DisabledBackColor = System.Drawing.Color.White
        AlternatingRowsDefaultCellStyle1.DisabledForeColor = System.Drawing.Color.White
        AlternatingRowsDefaultCellStyle1.GradientColors = New System.Drawing.Color() {System.Drawing.Color.LightCyan}
        AlternatingRowsDefaultCellStyle1.GradientDirection = CType(2, GrapeCity.Win.MultiRow.GradientDirection)
        AlternatingRowsDefaultCellStyle1.GradientStyle = CType(8, GrapeCity.Win.MultiRow.GradientStyle)
        AlternatingRowsDefaultCellStyle1.PatternColor = System.Drawing.Color.White
        Me.AlternatingRowsDefaultCellStyle = AlternatingRowsDefaultCellStyle1
        '
        'ColumnHeaders
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        '
        'FrmDenp_Disp_Tender
        '
        Me.Width = 564

    End Sub

End Class
