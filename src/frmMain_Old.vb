' Launcher form whose link labels open other forms as modal dialogs, or pass a web address to
' OpenBrowser.
Option Strict Off
Option Explicit On
Public Class frmMain_Old

	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
	End Sub
	
	Private Sub lblNumerical_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNumerical.LinkClicked
		Dim frmNum As New frmNumeric
		' ShowDialog blocks until the dialog closes, so Dispose runs only afterwards; a form
		' closed after ShowDialog is hidden, not disposed, so it must be released here.
		frmNum.ShowDialog()
		frmNum.Dispose()
	End Sub
	
	Private Sub lblCapitalize_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCapitalize.LinkClicked
		' This link opens a fresh frmMain instance, handled the same way as the frmNumeric dialog
		' above.
		Dim frmCap As New frmMain
		frmCap.ShowDialog()
		frmCap.Dispose()
	End Sub
	
	Private Sub lblJalveto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblJalveto.LinkClicked
		OpenBrowser("http://software.jalveto.example")
	End Sub
End Class
