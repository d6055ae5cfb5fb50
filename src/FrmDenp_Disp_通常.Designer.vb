<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class FrmDenp_Disp_通常
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーで必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です
    'コンポーネント デザイナーを使用して変更可能です。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle5 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle1_0 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle7 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border10 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle11 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border11 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle1_1 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border12 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border13 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border14 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border15 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle16 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border16 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle17 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border17 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle18 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border18 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle1_2 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border19 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle21 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border20 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle22 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border21 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle23 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border22 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle24 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border23 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle25 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border24 As New GrapeCity.Win.MultiRow.Border()
        Dim Border25 As New GrapeCity.Win.MultiRow.Border()
        Dim Border26 As New GrapeCity.Win.MultiRow.Border()
        Dim Border27 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle26 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border28 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle27 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border29 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle28 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border30 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle29 As New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border31 As New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle30 As New GrapeCity.Win.MultiRow.CellStyle()
        ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell10 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell13 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell14 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell15 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell16 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        ColumnHeaderCell99 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        JAN = New GrapeCity.Win.MultiRow.TextBoxCell()
        JANNM = New GrapeCity.Win.MultiRow.TextBoxCell()
        BUMON = New GrapeCity.Win.MultiRow.TextBoxCell()
        BUMONNM = New GrapeCity.Win.MultiRow.TextBoxCell()
        SUB1 = New GrapeCity.Win.MultiRow.TextBoxCell()
        D1 = New GrapeCity.Win.MultiRow.TextBoxCell()
        D2 = New GrapeCity.Win.MultiRow.TextBoxCell()
        KOSU = New GrapeCity.Win.MultiRow.TextBoxCell()
        DKIN = New GrapeCity.Win.MultiRow.TextBoxCell()
        DKEI = New GrapeCity.Win.MultiRow.TextBoxCell()
        UKIN = New GrapeCity.Win.MultiRow.TextBoxCell()
        UKEI = New GrapeCity.Win.MultiRow.TextBoxCell()
        SUB2 = New GrapeCity.Win.MultiRow.TextBoxCell()
        LINE = New GrapeCity.Win.MultiRow.RowHeaderCell()
        CType(Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CType(Row, GrapeCity.Win.MultiRow.Section).Border = Border1
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(JAN)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(JANNM)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(BUMON)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(BUMONNM)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(SUB1)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(D1)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(D2)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(KOSU)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(DKIN)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(DKEI)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(UKIN)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(UKEI)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(SUB2)
        CType(Row, GrapeCity.Win.MultiRow.Section).Cells.Add(LINE)
        CellStyle1.BackColor = System.Drawing.Color.Tomato
        CType(Row, GrapeCity.Win.MultiRow.Section).DefaultCellStyle = CellStyle1
        Row.Height = 38
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell1)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell2)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell3)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell4)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell5)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell6)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell7)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell8)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell9)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell10)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell11)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell12)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell13)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell14)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell15)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell16)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(ColumnHeaderCell99)
        CType(ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 44
        ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell1.Location = New System.Drawing.Point(42, 0)
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell1"
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell1.Size = New System.Drawing.Size(110, 22)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle2.Border = Border2
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ForeColor = System.Drawing.SystemColors.Info
        CellStyle2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAngle = 0.0!
        CellStyle2.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle2.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle2.TextIndent = 0
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle2
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).Value = "商品コード"
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell2.Location = New System.Drawing.Point(152, 0)
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell2"
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell2.Size = New System.Drawing.Size(270, 22)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle3.Border = Border3
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ForeColor = System.Drawing.SystemColors.Info
        CellStyle3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAngle = 0.0!
        CellStyle3.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle3.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle3.TextIndent = 0
        CellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle3
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).Value = "商品名称"
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell3.Location = New System.Drawing.Point(393, 0)
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell3"
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell3.Size = New System.Drawing.Size(0, 22)
        CellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle4.Border = Border4
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ForeColor = System.Drawing.SystemColors.Info
        CellStyle4.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAngle = 0.0!
        CellStyle4.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle4.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle4.TextIndent = 0
        CellStyle4.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).Style = CellStyle4
        CType(ColumnHeaderCell3, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell4.Location = New System.Drawing.Point(403, 0)
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell4"
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell4.Size = New System.Drawing.Size(0, 22)
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle5.Border = Border5
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ForeColor = System.Drawing.SystemColors.Info
        CellStyle5.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAngle = 0.0!
        CellStyle5.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle5.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle5.TextIndent = 0
        CellStyle5.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).Style = CellStyle5
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.Cell).TabIndex = 2
        CType(ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).Value = "商品名称"
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell5.Location = New System.Drawing.Point(422, 0)
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell5"
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell5.Size = New System.Drawing.Size(90, 22)
        CellStyle1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle1_0.Border = Border6
        CellStyle1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1_0.ForeColor = System.Drawing.SystemColors.Info
        CellStyle1_0.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1_0.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1_0.TextAngle = 0.0!
        CellStyle1_0.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle1_0.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle1_0.TextIndent = 0
        CellStyle1_0.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.Cell).Style = CellStyle1_0
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).Value = "部門コード"
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell6.Location = New System.Drawing.Point(512, 0)
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell6"
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell6.Size = New System.Drawing.Size(180, 22)
        CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle6.Border = Border7
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ForeColor = System.Drawing.SystemColors.Info
        CellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAngle = 0.0!
        CellStyle6.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle6.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle6.TextIndent = 0
        CellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).Style = CellStyle6
        CType(ColumnHeaderCell6, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell7.Location = New System.Drawing.Point(675, 0)
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell7"
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell7.Size = New System.Drawing.Size(0, 22)
        CellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle7.Border = Border8
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ForeColor = System.Drawing.SystemColors.Info
        CellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.TextAngle = 0.0!
        CellStyle7.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle7.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle7.TextIndent = 0
        CellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.Cell).Style = CellStyle7
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.Cell).TabIndex = 3
        CType(ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).Value = "商品名称"
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell8.Location = New System.Drawing.Point(692, 0)
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell8"
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell8.Size = New System.Drawing.Size(75, 22)
        CellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle8.Border = Border9
        CellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ForeColor = System.Drawing.SystemColors.Info
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle8.TextAngle = 0.0!
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle8.TextIndent = 0
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.Cell).Style = CellStyle8
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).Value = "仕入日"
        CType(ColumnHeaderCell9, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell9.Location = New System.Drawing.Point(42, 22)
        CType(ColumnHeaderCell9, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell9"
        CType(ColumnHeaderCell9, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell9.Size = New System.Drawing.Size(110, 22)
        CellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle9.Border = Border10
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ForeColor = System.Drawing.SystemColors.Info
        CellStyle9.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle9.TextAngle = 0.0!
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle9.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle9.TextIndent = 0
        CellStyle9.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell9, GrapeCity.Win.MultiRow.Cell).Style = CellStyle9
        CType(ColumnHeaderCell9, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell10.Location = New System.Drawing.Point(152, 22)
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell10"
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell10.Size = New System.Drawing.Size(90, 22)
        CellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle10.Border = Border11
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.ForeColor = System.Drawing.SystemColors.Info
        CellStyle10.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle10.TextAngle = 0.0!
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle10.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle10.TextIndent = 0
        CellStyle10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.Cell).Style = CellStyle10
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell10, GrapeCity.Win.MultiRow.HeaderCell).Value = ""
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell11.Location = New System.Drawing.Point(242, 22)
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell11"
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell11.Size = New System.Drawing.Size(90, 22)
        CellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle11.Border = Border12
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ForeColor = System.Drawing.SystemColors.Info
        CellStyle11.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle11.TextAngle = 0.0!
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle11.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle11.TextIndent = 0
        CellStyle11.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.Cell).Style = CellStyle11
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).Value = "数量"
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell12.Location = New System.Drawing.Point(332, 22)
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell12"
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell12.Size = New System.Drawing.Size(90, 22)
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle12.Border = Border13
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ForeColor = System.Drawing.SystemColors.Info
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.TextAngle = 0.0!
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle12.TextIndent = 0
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.Cell).Style = CellStyle12
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).Value = "原単価"
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell13.Location = New System.Drawing.Point(422, 22)
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell13"
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell13.Size = New System.Drawing.Size(90, 22)
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle13.Border = Border14
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.ForeColor = System.Drawing.SystemColors.Info
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle13.TextAngle = 0.0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle13.TextIndent = 0
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.Cell).Style = CellStyle13
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).Value = "原価合計"
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell14.Location = New System.Drawing.Point(512, 22)
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell14"
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell14.Size = New System.Drawing.Size(90, 22)
        CellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle14.Border = Border15
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ForeColor = System.Drawing.SystemColors.Info
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.TextAngle = 0.0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle14.TextIndent = 0
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.Cell).Style = CellStyle14
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).Value = "売単価"
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell15.Location = New System.Drawing.Point(602, 22)
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell15"
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell15.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell15.Size = New System.Drawing.Size(90, 22)
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle15.Border = Border16
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ForeColor = System.Drawing.SystemColors.Info
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle15.TextAngle = 0.0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle15.TextIndent = 0
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.Cell).Style = CellStyle15
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).Value = "売価合計"
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        ColumnHeaderCell16.Location = New System.Drawing.Point(692, 22)
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell16"
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell16.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell16.Size = New System.Drawing.Size(75, 22)
        CellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle16.Border = Border17
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ForeColor = System.Drawing.SystemColors.Info
        CellStyle16.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle16.TextAngle = 0.0!
        CellStyle16.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle16.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle16.TextIndent = 0
        CellStyle16.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.Cell).Style = CellStyle16
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).Value = "仕入数量"
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Popup
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.HeaderCell).HoverDirection = GrapeCity.Win.MultiRow.HoverDirection.None
        ColumnHeaderCell99.Location = New System.Drawing.Point(0, 0)
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell99"
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell99.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell99.Size = New System.Drawing.Size(42, 44)
        CellStyle1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CellStyle1_1.Border = Border18
        CellStyle1_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1_1.ForeColor = System.Drawing.SystemColors.ControlText
        CellStyle1_1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1_1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1_1.TextAngle = 0.0!
        CellStyle1_1.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle1_1.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle1_1.TextIndent = 0
        CellStyle1_1.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.Cell).Style = CellStyle1_1
        CType(ColumnHeaderCell99, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        JAN.Location = New System.Drawing.Point(42, 0)
        CType(JAN, GrapeCity.Win.MultiRow.Cell).Name = "JAN"
        CType(JAN, GrapeCity.Win.MultiRow.Cell).Selectable = False
        JAN.Size = New System.Drawing.Size(110, 20)
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.DisabledBackColor = System.Drawing.Color.Transparent
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CType(JAN, GrapeCity.Win.MultiRow.Cell).Style = CellStyle17
        CType(JAN, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        JANNM.Location = New System.Drawing.Point(152, 0)
        CType(JANNM, GrapeCity.Win.MultiRow.Cell).Name = "JANNM"
        CType(JANNM, GrapeCity.Win.MultiRow.Cell).Selectable = False
        JANNM.Size = New System.Drawing.Size(270, 20)
        CellStyle18.BackColor = System.Drawing.SystemColors.Window
        Border19.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border19.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border19.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle18.Border = Border19
        CellStyle18.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle18.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle18.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle18.TextAngle = 0.0!
        CellStyle18.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle18.TextIndent = 0
        CellStyle18.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(JANNM, GrapeCity.Win.MultiRow.Cell).Style = CellStyle18
        CType(JANNM, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        BUMON.Location = New System.Drawing.Point(422, 0)
        CType(BUMON, GrapeCity.Win.MultiRow.Cell).Name = "BUMON"
        CType(BUMON, GrapeCity.Win.MultiRow.Cell).Selectable = False
        BUMON.Size = New System.Drawing.Size(90, 20)
        CellStyle19.BackColor = System.Drawing.SystemColors.Window
        Border20.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle19.Border = Border20
        CellStyle19.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle19.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle19.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle19.TextAngle = 0.0!
        CellStyle19.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle19.TextIndent = 0
        CellStyle19.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(BUMON, GrapeCity.Win.MultiRow.Cell).Style = CellStyle19
        CType(BUMON, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        BUMONNM.Location = New System.Drawing.Point(512, 0)
        CType(BUMONNM, GrapeCity.Win.MultiRow.Cell).Name = "BUMONNM"
        CType(BUMONNM, GrapeCity.Win.MultiRow.Cell).Selectable = False
        BUMONNM.Size = New System.Drawing.Size(180, 20)
        CellStyle20.BackColor = System.Drawing.SystemColors.Window
        Border21.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border21.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border21.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle20.Border = Border21
        CellStyle20.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle20.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle20.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle20.TextAngle = 0.0!
        CellStyle20.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle20.TextIndent = 0
        CellStyle20.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(BUMONNM, GrapeCity.Win.MultiRow.Cell).Style = CellStyle20
        CType(BUMONNM, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        SUB1.Location = New System.Drawing.Point(692, 0)
        CType(SUB1, GrapeCity.Win.MultiRow.Cell).Name = "SUB1"
        CType(SUB1, GrapeCity.Win.MultiRow.Cell).Selectable = False
        SUB1.Size = New System.Drawing.Size(75, 20)
        CellStyle21.BackColor = System.Drawing.SystemColors.Window
        Border22.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border22.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border22.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border22.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle21.Border = Border22
        CellStyle21.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle21.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle21.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle21.TextAngle = 0.0!
        CellStyle21.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle21.TextIndent = 0
        CellStyle21.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(SUB1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle21
        CType(SUB1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        CType(D1, GrapeCity.Win.MultiRow.Cell).DataField = "ERR"
        D1.Location = New System.Drawing.Point(42, 20)
        CType(D1, GrapeCity.Win.MultiRow.Cell).Name = "D1"
        CType(D1, GrapeCity.Win.MultiRow.Cell).Selectable = False
        D1.Size = New System.Drawing.Size(110, 18)
        CellStyle22.BackColor = System.Drawing.SystemColors.Window
        Border23.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border23.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border23.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border23.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle22.Border = Border23
        CellStyle22.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle22.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle22.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle22.TextAngle = 0.0!
        CellStyle22.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle22.TextIndent = 0
        CellStyle22.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(D1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle22
        CType(D1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        D2.Location = New System.Drawing.Point(152, 20)
        CType(D2, GrapeCity.Win.MultiRow.Cell).Name = "D2"
        CType(D2, GrapeCity.Win.MultiRow.Cell).Selectable = False
        D2.Size = New System.Drawing.Size(90, 18)
        CellStyle23.BackColor = System.Drawing.SystemColors.Window
        Border24.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border24.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border24.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border24.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle23.Border = Border24
        CellStyle23.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle23.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle23.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle23.TextAngle = 0.0!
        CellStyle23.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle23.TextIndent = 0
        CellStyle23.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(D2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle23
        CType(D2, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        KOSU.Location = New System.Drawing.Point(242, 20)
        CType(KOSU, GrapeCity.Win.MultiRow.Cell).Name = "KOSU"
        CType(KOSU, GrapeCity.Win.MultiRow.Cell).Selectable = False
        KOSU.Size = New System.Drawing.Size(90, 18)
        CellStyle24.BackColor = System.Drawing.SystemColors.Window
        Border25.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border25.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border25.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border25.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle24.Border = Border25
        CellStyle24.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle24.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle24.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle24.TextAngle = 0.0!
        CellStyle24.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle24.TextIndent = 0
        CellStyle24.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(KOSU, GrapeCity.Win.MultiRow.Cell).Style = CellStyle24
        CType(KOSU, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        DKIN.Location = New System.Drawing.Point(332, 20)
        CType(DKIN, GrapeCity.Win.MultiRow.Cell).Name = "DKIN"
        CType(DKIN, GrapeCity.Win.MultiRow.Cell).Selectable = False
        DKIN.Size = New System.Drawing.Size(90, 18)
        CellStyle25.BackColor = System.Drawing.SystemColors.Window
        Border26.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border26.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border26.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border26.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle25.Border = Border26
        CellStyle25.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle25.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle25.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle25.TextAngle = 0.0!
        CellStyle25.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle25.TextIndent = 0
        CellStyle25.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(DKIN, GrapeCity.Win.MultiRow.Cell).Style = CellStyle25
        CType(DKIN, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        DKEI.Location = New System.Drawing.Point(422, 20)
        CType(DKEI, GrapeCity.Win.MultiRow.Cell).Name = "DKEI"
        CType(DKEI, GrapeCity.Win.MultiRow.Cell).Selectable = False
        DKEI.Size = New System.Drawing.Size(90, 18)
        CellStyle1_2.BackColor = System.Drawing.SystemColors.Window
        Border27.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border27.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border27.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border27.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle1_2.Border = Border27
        CellStyle1_2.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1_2.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle1_2.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle1_2.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle1_2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle1_2.TextAngle = 0.0!
        CellStyle1_2.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle1_2.TextIndent = 0
        CellStyle1_2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(DKEI, GrapeCity.Win.MultiRow.Cell).Style = CellStyle1_2
        CType(DKEI, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        UKIN.Location = New System.Drawing.Point(512, 20)
        CType(UKIN, GrapeCity.Win.MultiRow.Cell).Name = "UKIN"
        CType(UKIN, GrapeCity.Win.MultiRow.Cell).Selectable = False
        UKIN.Size = New System.Drawing.Size(90, 18)
        CellStyle26.BackColor = System.Drawing.SystemColors.Window
        Border28.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border28.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border28.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border28.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle26.Border = Border28
        CellStyle26.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle26.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle26.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle26.TextAngle = 0.0!
        CellStyle26.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle26.TextIndent = 0
        CellStyle26.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(UKIN, GrapeCity.Win.MultiRow.Cell).Style = CellStyle26
        CType(UKIN, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        UKEI.Location = New System.Drawing.Point(602, 20)
        CType(UKEI, GrapeCity.Win.MultiRow.Cell).Name = "UKEI"
        CType(UKEI, GrapeCity.Win.MultiRow.Cell).Selectable = False
        UKEI.Size = New System.Drawing.Size(90, 18)
        CellStyle27.BackColor = System.Drawing.SystemColors.Window
        Border29.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border29.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border29.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border29.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle27.Border = Border29
        CellStyle27.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle27.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle27.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle27.TextAngle = 0.0!
        CellStyle27.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle27.TextIndent = 0
        CellStyle27.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(UKEI, GrapeCity.Win.MultiRow.Cell).Style = CellStyle27
        CType(UKEI, GrapeCity.Win.MultiRow.Cell).TabIndex = 2
        SUB2.Location = New System.Drawing.Point(692, 20)
        CType(SUB2, GrapeCity.Win.MultiRow.Cell).Name = "SUB2"
        CType(SUB2, GrapeCity.Win.MultiRow.Cell).Selectable = False
        SUB2.Size = New System.Drawing.Size(75, 18)
        CellStyle28.BackColor = System.Drawing.SystemColors.Window
        Border30.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border30.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border30.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border30.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle28.Border = Border30
        CellStyle28.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle28.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Conversation
        CellStyle28.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle28.TextAngle = 0.0!
        CellStyle28.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle28.TextIndent = 0
        CellStyle28.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CType(SUB2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle28
        CType(SUB2, GrapeCity.Win.MultiRow.Cell).TabIndex = 3
        LINE.Location = New System.Drawing.Point(0, 0)
        CType(LINE, GrapeCity.Win.MultiRow.Cell).Name = "LINE"
        LINE.ShowIndicator = False
        LINE.Size = New System.Drawing.Size(42, 38)
        CellStyle29.BackColor = System.Drawing.Color.Transparent
        CellStyle29.Border = Border31
        CellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        CellStyle29.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle29.TextAngle = 0.0!
        CellStyle29.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle29.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle29.TextIndent = 0
        CellStyle29.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CType(LINE, GrapeCity.Win.MultiRow.Cell).Style = CellStyle29
        CType(LINE, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        LINE.ValueFormat = "%1%"
        CellStyle30.GradientColors = New System.Drawing.Color() {System.Drawing.Color.LightCyan}
        CellStyle30.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Backward
        CellStyle30.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.ForwardDiagonal
        Me.AlternatingRowsDefaultCellStyle = CellStyle30
        ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {ColumnHeaderSection1})
        Me.Width = 767

    End Sub
    Friend WithEvents JAN As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents JANNM As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents BUMON As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents BUMONNM As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents SUB1 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents D1 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents D2 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KOSU As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents DKIN As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents DKEI As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents UKIN As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents UKEI As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents SUB2 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents LINE As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell13 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell14 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell15 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell16 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell99 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
