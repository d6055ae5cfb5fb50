''' <summary>
''' Builds an instance whose constructor only calls InitializeComponent, adding nothing further.
''' </summary>
Public Class FrmDenp_Disp_通常

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
