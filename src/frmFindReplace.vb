Public Class frmFindReplace

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'frmMain reads the pattern, its replacement and the mode when Rename is pressed>
        Text_Find = txtFind.Text
        Text_Replace = txtReplace.Text
        If optLeft.Checked = True Then
            Boolean_Choice = "LEFT"
        Else
            Boolean_Choice = "REGULAR"
        End If
        Me.Close()
    End Sub
End Class
