''' <summary>
''' Maintains a list of saved directory paths stored in DIRD entries 1 to DIR_DIAG.UBound, shown in
''' lstDirectory beneath a fixed first item that stands for adding a new path. Selecting an item
''' copies it into txtFile and enables Save. Save either appends the typed path or replaces the
''' selected one. Delete removes the selected one. Each change persists through
''' SavedDirectories.SaveData(False), and the list and the DIRD array are matched to each other by
''' case-insensitive name rather than by position.
''' </summary>
Public Class frmDirectory

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Added as the first list item on load; selecting it makes Save append a new entry instead of
    ''' replacing one.
    ''' </summary>
    Private Const ADD_DIRECTORY_TEXT As String = " <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<  CLICK HERE TO ENTER NEW DIRECTORY  >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>"

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick
        ' The timer disables itself on its first tick and does nothing else.
        Me.tmrLoad.Enabled = False
    End Sub

    Private Sub frmDirectory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lstDirectory.Items.Add(ADD_DIRECTORY_TEXT)
        ' DIRD is read from index 1, so when UBound is 0 only the add item is listed.
        For i As Integer = 1 To DIR_DIAG.UBound
            Me.lstDirectory.Items.Add(DIRD(i).Name)
        Next
    End Sub

    Private Sub lstDirectory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDirectory.SelectedIndexChanged
        ' Choosing the add item leaves txtFile untouched and disables Delete, so whatever is typed
        ' becomes a new entry.
        If (Me.lstDirectory.SelectedItem <> ADD_DIRECTORY_TEXT) Then
            Me.txtFile.Text = Me.lstDirectory.SelectedItem
            Me.lblDelete.Enabled = True
        Else
            Me.lblDelete.Enabled = False
        End If
        Call Textbox_HighlightText(Me.txtFile)
        Me.lblSave.Enabled = True
    End Sub

    Private Sub lblClearSelection_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Me.lstDirectory.SelectedItem = ""
    End Sub

    Private Sub lblSave_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSave.LinkClicked
        Dim strDirectory As String = Me.txtFile.Text
        ' Stored names get a trailing backslash, e.g. "C:\Temp" becomes "C:\Temp\", while the
        ' existence check below uses the text as typed.
        If Strings.Right(strDirectory, 1) <> "\" Then strDirectory = strDirectory & "\"
        If DirectoryExists(Me.txtFile.Text) = False Then
            MsgBox("Directory does not exist!", MsgBoxStyle.Critical, "Error!")
            Call Textbox_HighlightText(Me.txtFile)
        Else
            For i As Integer = 1 To DIR_DIAG.UBound
                ' Compared in upper case, so "c:\temp\" is a duplicate of "C:\TEMP\". A replace may
                ' keep the selected entry's own path.
                If UCase(strDirectory) = UCase(DIRD(i).Name) And UCase(DIRD(i).Name) <> UCase(Me.lstDirectory.SelectedItem) Then
                    MsgBox("Cannot add directory, it already exists!", MsgBoxStyle.Critical, "Error!")
                    Exit Sub
                End If
            Next
            If Me.lstDirectory.SelectedItem = ADD_DIRECTORY_TEXT Then
                ' The count grows before the new slot is written, so DIRD must already hold an
                ' element at the new UBound.
                DIR_DIAG.UBound = DIR_DIAG.UBound + 1
                DIRD(DIR_DIAG.UBound).Name = strDirectory
                Me.lstDirectory.Items.Add(strDirectory)
                Call SavedDirectories.SaveData(False)
            Else
                Dim strQuestion As String = MsgBox("Are you sure you would like to replace the directory location?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save")
                If strQuestion = vbNo Then Exit Sub
                Dim j As Integer
                For j = 1 To DIR_DIAG.UBound
                    ' Only the first entry whose name matches the selected item is renamed and
                    ' saved.
                    If UCase(DIRD(j).Name) = UCase(Me.lstDirectory.SelectedItem) Then
                        DIRD(j).Name = strDirectory
                        Call SavedDirectories.SaveData(False)
                        Exit For
                    End If
                Next
                ' The item is removed and re-added, so a replaced path moves to the end of the
                ' list.
                Me.lstDirectory.Items.Remove(Me.lstDirectory.SelectedItem)
                Me.lstDirectory.Items.Add(strDirectory)
                ' Nothing is selected now, so Save waits for the next selection.
                Me.lblSave.Enabled = False
            End If
            Beep()
        End If
    End Sub

    Private Sub lblDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDelete.LinkClicked
        ' In VB, Nothing equals an empty string here, so this also exits when nothing is selected.
        If Me.lstDirectory.SelectedItem = "" Then Exit Sub
        If Me.lstDirectory.SelectedItem = ADD_DIRECTORY_TEXT Then Exit Sub
        Dim strQuestion As String = MsgBox("Are you sure you would like to delete this current directory?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save")
        If strQuestion = vbNo Then Exit Sub
        Dim i As Integer
        For i = 1 To DIR_DIAG.UBound
            If UCase(DIRD(i).Name) = UCase(Me.lstDirectory.SelectedItem) Then
                Call DeleteRecord(i)
                Call SavedDirectories.SaveData(False)
                Exit For
            End If
        Next
        ' The list item is removed even if no DIRD entry matched, and Save and Delete wait for a
        ' new selection.
        Me.lstDirectory.Items.Remove(Me.lstDirectory.SelectedItem)
        Me.lblSave.Enabled = False
        Me.lblDelete.Enabled = False
        Beep()
    End Sub
End Class
