<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class mFrmTENDER_Disp
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents MrsTENDER As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTITLE = New System.Windows.Forms.Label()
        Me.MrsTENDER = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.SuspendLayout()
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.Blue
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.FloralWhite
        Me.lblTITLE.Location = New System.Drawing.Point(8, 4)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(780, 28)
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MrsTENDER
        '
        Me.MrsTENDER.Location = New System.Drawing.Point(107, 40)
        Me.MrsTENDER.Name = "MrsTENDER"
        Me.MrsTENDER.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MrsTENDER.Size = New System.Drawing.Size(583, 300)
        Me.MrsTENDER.Template = New FrmDenp_Disp_Tender()
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 348)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(798, 92)
        '
        'mFrmTENDER_Disp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTITLE)
        Me.Controls.Add(Me.MrsTENDER)
        Me.Controls.Add(Me.CntFP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "mFrmTENDER_Disp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "取引明細表示"
        Me.ResumeLayout(False)

    End Sub

End Class
