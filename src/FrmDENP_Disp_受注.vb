''' <summary>
''' Toolbox-visible class whose constructor only calls InitializeComponent, adding no logic of its
''' own.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class FrmDENP_Disp_受注

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
