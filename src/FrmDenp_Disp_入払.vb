''' <summary>
''' A class whose only constructor calls InitializeComponent to set up its components.
''' </summary>
Public Class FrmDenp_Disp_入払

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
