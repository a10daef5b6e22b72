''' <summary>
''' About dialog whose constructor builds the designer controls, and whose two link labels each hand
''' their own fixed web address to OpenBrowser when clicked.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub lblSoftware_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSoftware.LinkClicked
        OpenBrowser("http://software.jalveto.com/")
    End Sub

    Private Sub lblForum_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblForum.LinkClicked
        OpenBrowser("http://forum.jalveto.com")
    End Sub
End Class
