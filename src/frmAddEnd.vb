Public Class frmAddEnd

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'frmMain reads the text when Rename is pressed>
        Text_AddEnd = txtAddEnd.Text
        Me.Close()
    End Sub
End Class
