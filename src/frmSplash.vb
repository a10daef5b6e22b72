Public Class frmSplash

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClose.Tick
        'Shown once at start, then Sub Main goes on>
        tmrClose.Enabled = False
        Me.Close()
    End Sub
End Class
