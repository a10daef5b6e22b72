' Previews and applies batch renames for the files of one folder. Preview reads the folder listing
' into FileInfo, builds each new name from the checked option, and shows old and new names in the
' grid. Submit then renames the files using only what that preview stored, so a preview must come
' first; only Preview enables Submit, and Submit disables itself afterwards. The option buttons
' and link labels open dialogs that fill shared values such as Text_Find, Text_Replace,
' Text_AddLeft, Text_AddEnd and Text_Rename, which Preview reads. Load restores the grid column
' widths and the last folder, and Closing saves the widths under the same keys.
Imports System.ComponentModel

Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Parallel arrays that describe one folder listing. Entry i in every array belongs to the same
    ''' file, entries run from 1 to UBound, and index 0 is never used. Directory always ends with a
    ''' backslash.
    ''' </summary>
    Private Structure FileInformation
        Dim UBound As Integer
        Dim Directory As String
        Dim Name() As String
        Dim Path() As String
        Dim Size() As String
        Dim Extension() As String
        Dim Rename() As String
    End Structure

    ''' <summary>
    ''' Filled by cmdRename_Click and read by cmdSubmit_Click. cmdRefresh_Click changes only
    ''' Directory.
    ''' </summary>
    Private FileInfo As FileInformation

    Private Sub cmdRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRename.Click
        Dim Count As Integer, Directory As System.IO.DirectoryInfo
        Dim File As System.IO.FileInfo

        Dim DirectoryPath As String = cboFile.Text
        ' The trailing backslash lets cmdSubmit_Click build the target path as Directory plus the
        ' new name. The existence check below uses the text as typed, and a refused folder keeps
        ' the last preview's Directory.
        If Not Microsoft.VisualBasic.Right(DirectoryPath, 1) = "\" Then DirectoryPath = DirectoryPath + "\"

        If Not DirectoryExists(cboFile.Text) Then
            MsgBox("Directory does not exist!", MsgBoxStyle.Critical, "Error!")
            Textbox_HighlightText(cboFile)
            Exit Sub
        End If
        FileInfo.Directory = DirectoryPath

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        ' ReDim discards the previous preview, and each array holds up to 9999 files. The Rename
        ' entries start as Nothing, which the capitalize and replace branches treat as an empty
        ' string when they append with +.
        ReDim FileInfo.Name(9999), FileInfo.Path(9999), FileInfo.Size(9999)
        ReDim FileInfo.Extension(9999), FileInfo.Rename(9999)
        ' Only the header row is kept. Each file then appends one row, so row r shows file r and
        ' column 0 holds r.
        msfFileRename.Rows = 1
        FileInfo.UBound = 0
        Count = 0
        Directory = New System.IO.DirectoryInfo(DirectoryPath)
        ' Files are numbered from 1 in the order GetFiles returns them. An empty folder leaves
        ' UBound at 0, so every loop below is skipped and the grid keeps only its header.
        For Each File In Directory.GetFiles
            Count = Count + 1
            FileInfo.UBound = FileInfo.UBound + 1
            FileInfo.Name(Count) = File.Name
            FileInfo.Path(Count) = File.FullName
            FileInfo.Size(Count) = File.Length
            FileInfo.Extension(Count) = File.Extension
        Next

        ' The first option that is checked decides the mode. If none of these options is checked,
        ' Rename stays empty and the grid gets no rows.
        If optCapitalize.Checked = True Or optCapitalizeLower.Checked = True Then
            'Capitalize
            Dim NameLen As Integer, CapitalizeNext As Boolean, Letter As String, LetterFound As Boolean
            For Count = 1 To FileInfo.UBound
                NameLen = Len(FileInfo.Name(Count))
                LetterFound = False
                CapitalizeNext = False
                ' For example, "my file-name (v2).txt" becomes "My File-Name (V2).Txt". The first
                ' letter is raised, and so is the first letter after a space, "-", ")" or "_".
                ' After "(" or "." the flag stays set until a letter appears.
                For X = 1 To NameLen
                    Letter = Mid(FileInfo.Name(Count), X, 1)
                    If LetterFound = False Then
                        If IsLetter(Letter) = True Then
                            Letter = UCase(Letter)
                            LetterFound = True
                        End If
                    Else
                        ' While the flag is set, characters that are not letters, separators
                        ' included, pass through unchanged and leave the flag set.
                        If CapitalizeNext = True Then
                            If IsLetter(Letter) = True Then
                                Letter = UCase(Letter)
                                CapitalizeNext = False
                            End If
                        Else
                            If Letter = " " Or Letter = "-" Or Letter = ")" Or Letter = "_" Then
                                CapitalizeNext = True
                            ElseIf optCapitalizeLower.Checked = True AndAlso IsLetter(Letter) = True Then
                                Letter = LCase(Letter)
                            End If
                        End If
                    End If
                    FileInfo.Rename(Count) = FileInfo.Rename(Count) + Letter
                Next

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        ElseIf optReplace.Checked = True Then
            ' Both patterns are split into 1-based single-character arrays of up to 999 entries.
            ' Positions past the end of a pattern stay Nothing.
            Dim Text_Find_Split() As String, Text_Replace_Split() As String, X As Integer
            ReDim Text_Find_Split(999), Text_Replace_Split(999)
            For X = 1 To Len(Text_Find)
                Text_Find_Split(X) = Mid(Text_Find, X, 1)
            Next
            For X = 1 To Len(Text_Replace)
                Text_Replace_Split(X) = Mid(Text_Replace, X, 1)
            Next
            Dim Numchar As Boolean, Letter As Boolean

            For Count = 1 To FileInfo.UBound
                ' Boolean_Choice picks the matching style. "LEFT" compares the name and the
                ' pattern position by position, and "REGULAR" works on the whole name.
                If Boolean_Choice <> "REGULAR" Then
                    Dim Text As String
                    Text = String.Empty

                    If Boolean_Choice = "LEFT" Then
                        For X = 1 To Len(FileInfo.Name(Count))
                            Numchar = False
                            Letter = False
                            Dim TextRename As String
                            TextRename = Mid(FileInfo.Name(Count), X, 1)
                            ' In the pattern, "#" matches a digit at the same position, "@"
                            ' matches a letter, and any other character matches only itself. For
                            ' example, Find "##" with Replace "ab" turns "12x.txt" into "abx.txt".
                            If Text_Find_Split(X) = "#" Then Numchar = True
                            If Text_Find_Split(X) = "@" Then Letter = True

                            If Numchar = True Then
                                If IsNumeric(TextRename) = True Then
                                    ' The replacement is the character at the same position of
                                    ' Text_Replace. If Text_Replace is shorter than that position,
                                    ' the entry is Nothing and the matched character is dropped.
                                    Text = Text + Text_Replace_Split(X)
                                Else
                                    Text = Text + TextRename
                                End If
                            ElseIf Letter = True Then
                                If IsLetter(TextRename) = True Then
                                    Text = Text + Text_Replace_Split(X)
                                Else
                                    Text = Text + TextRename
                                End If
                            Else
                                ' Beyond the pattern's length the entry is Nothing, which never
                                ' equals a one-character string, so the name's own character is
                                ' kept.
                                If TextRename = Text_Find_Split(X) Then
                                    Text = Text + Text_Replace_Split(X)
                                Else
                                    Text = Text + TextRename
                                End If
                            End If
                        Next
                    End If
                    FileInfo.Rename(Count) = FileInfo.Rename(Count) + Text
                Else
                    ' Only the first character of Text_Find is checked for "#" or "@", and any
                    ' characters after it are ignored in those two cases.
                    Dim CheckType As String = Microsoft.VisualBasic.Left(Text_Find, 1)
                    Dim TextTemp As String : TextTemp = String.Empty
                    ' Every digit is replaced by the whole Text_Replace. For example, "#" with "0"
                    ' turns "a12.txt" into "a00.txt".
                    If CheckType = "#" Then
                        For X = 1 To Len(FileInfo.Name(Count))
                            If IsNumeric(Mid(FileInfo.Name(Count), X, 1)) = True Then
                                TextTemp = TextTemp + Text_Replace
                            Else
                                TextTemp = TextTemp + Mid(FileInfo.Name(Count), X, 1)
                            End If
                        Next
                        FileInfo.Rename(Count) = FileInfo.Rename(Count) + TextTemp
                    ElseIf CheckType = "@" Then
                        ' Every letter, extension letters included, is replaced by the whole
                        ' Text_Replace.
                        For X = 1 To Len(FileInfo.Name(Count))
                            If IsLetter(Mid(FileInfo.Name(Count), X, 1)) = True Then
                                TextTemp = TextTemp + Text_Replace
                            Else
                                TextTemp = TextTemp + Mid(FileInfo.Name(Count), X, 1)
                            End If
                        Next
                        FileInfo.Rename(Count) = FileInfo.Rename(Count) + TextTemp
                    Else
                        ' Replace is case-sensitive and replaces every occurrence, extension
                        ' included. An empty Text_Find leaves the name as it is.
                        FileInfo.Rename(Count) = FileInfo.Rename(Count) + Replace(FileInfo.Name(Count), Text_Find, Text_Replace)
                    End If
                End If

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        ElseIf optLeft.Checked = True Then
            'Add to Left
            For Count = 1 To FileInfo.UBound
                ' The text is added before the full name, so the extension is unchanged.
                FileInfo.Rename(Count) = Text_AddLeft + FileInfo.Name(Count)

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        ElseIf optUppercase.Checked = True Then
            For Count = 1 To FileInfo.UBound
                ' The whole name is raised to upper case, extension included.
                FileInfo.Rename(Count) = UCase(FileInfo.Name(Count))

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        ElseIf optEndFile.Checked = True Then
            'Add to end
            For Count = 1 To FileInfo.UBound
                ' The extension is cut off the end of the name; it is an empty string when the
                ' name has none. For example, "song.mp3" with Text_AddEnd "_x" becomes "song" and
                ' then "song_x.mp3".
                FileInfo.Rename(Count) = Microsoft.VisualBasic.Left(FileInfo.Name(Count), _
                Microsoft.VisualBasic.Len(FileInfo.Name(Count)) - _
                Microsoft.VisualBasic.Len(FileInfo.Extension(Count)))

                FileInfo.Rename(Count) = FileInfo.Rename(Count) + Text_AddEnd + _
                FileInfo.Extension(Count)

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        ElseIf optRename.Checked = True Then
            For Count = 1 To FileInfo.UBound
                ' Count follows the GetFiles order, so with Text_Rename "pic" the third file
                ' "a.jpg" becomes "pic_3.jpg".
                FileInfo.Rename(Count) = Text_Rename & "_" & Count & _
                FileInfo.Extension(Count)

                msfFileRename.Rows = msfFileRename.Rows + 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = msfFileRename.Rows - 1
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = FileInfo.Name(Count)
                msfFileRename.TextMatrix(msfFileRename.Rows - 1, 2) = FileInfo.Rename(Count)
            Next
        End If

        Beep()
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
        ' Submit is enabled only here, once FileInfo holds a complete preview.
        cmdSubmit.Enabled = True
    End Sub

    ''' <summary>
    ''' The folder is filled in and Replace is checked. If Replace was not already checked,
    ''' optReplace_CheckedChanged opens the find and replace dialog.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmdTest.Click
        cboFile.Text = "D:\NETWORK USER PROFILES\Altanex\My Documents\MOVIES\Adult"
        optReplace.Checked = True
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error in loading, such as missing saved column widths, is skipped, so the rest of
        ' the setup still runs.
        On Error Resume Next
        FlexGrid_LoadColumnSize("msfFileRename", Me.msfFileRename, "File_Renamer, frmCapitalize")

        msfFileRename.TextMatrix(0, 1) = "Old Name"
        msfFileRename.TextMatrix(0, 2) = "New Name"

        ' tmrLoad runs this handler a second time, so the list is cleared first.
        cboFile.Items.Clear()
        ' The combo list is rebuilt from DIRD entries 1 to DIR_DIAG.UBound. The same loop follows
        ' each dialog that may change them.
        For X As Integer = 1 To DIR_DIAG.UBound
            cboFile.Items.Add(DIRD(X).Name)
        Next

        ' The last folder that was chosen from the list is restored, or an empty text if none was
        ' saved.
        cboFile.Text = GetSetting("Jalveto", "File_Renamer", "cboFile_Text", "")
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles MyBase.Closing
        ' The widths are saved under the same keys that frmMain_Load reads, so the layout returns
        ' on the next start.
        FlexGrid_SaveColumnSize("msfFileRename", Me.msfFileRename, "File_Renamer, frmCapitalize")
    End Sub

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles tmrLoad.Tick
        ' The timer turns itself off first, so the load handler runs only once from here.
        tmrLoad.Enabled = False

        frmMain_Load(sender, e)
    End Sub

    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        ' This uses the directory, paths and names from the last preview, not the current combo
        ' text. Files are renamed in order. An unchanged name is skipped, and a file whose new
        ' name is taken keeps its name and is listed at the end.
        Dim NotRenamed As String = String.Empty
        ' Renames are applied in order, so one rename can affect later ones. If file 1 takes the
        ' new name "b.txt" and file 2 is the old "b.txt", file 2's own rename still runs
        ' afterwards.
        For Count = 1 To FileInfo.UBound
            If FileInfo.Rename(Count) <> FileInfo.Name(Count) Then
                Try
                    ' The target is the stored Directory plus the new name, so the rename happens
                    ' in the folder that was previewed.
                    Microsoft.VisualBasic.Rename(FileInfo.Path(Count), FileInfo.Directory + FileInfo.Rename(Count))
                Catch ex As System.IO.IOException
                    NotRenamed = NotRenamed & rsvNL(1) & FileInfo.Name(Count)
                End Try
            End If
        Next
        ' Each failed name is added after rsvNL(1), and the message appears only if at least one
        ' rename failed.
        If NotRenamed <> String.Empty Then MsgBox("These files were not renamed:" & NotRenamed, MsgBoxStyle.Exclamation, "Error!")

        Beep()
        ' Disabling Submit stops the same preview from running twice, because its stored paths
        ' point at the old names.
        cmdSubmit.Enabled = False
    End Sub

    Private Sub lblReplace_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblReplace.LinkClicked
        ' Checking Replace here fires optReplace_CheckedChanged, and the flag makes it return
        ' early, so the dialog opens once. Clicking the link also reopens the dialog when Replace
        ' is already checked.
        Boolean_DoNotoptReplace = True
        optReplace.Checked = True
        Text_Find = String.Empty : Text_Replace = String.Empty

        Dim frmFindReplaceNew As New frmFindReplace
        frmFindReplaceNew.ShowDialog()

        cboFile.Items.Clear()
        For X As Integer = 1 To DIR_DIAG.UBound
            cboFile.Items.Add(DIRD(X).Name)
        Next

        Boolean_DoNotoptReplace = False
    End Sub

    Private Sub optCapitalize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCapitalize.CheckedChanged

    End Sub

    Private Sub optCapitalizeLower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCapitalizeLower.CheckedChanged

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Dim Count As Integer, Directory As System.IO.DirectoryInfo
        Dim File As System.IO.FileInfo

        Dim DirectoryPath As String = cboFile.Text
        If Not Microsoft.VisualBasic.Right(DirectoryPath, 1) = "\" Then DirectoryPath = DirectoryPath + "\"

        ' The refused-folder and trailing-backslash behaviour is the same as in cmdRename_Click.
        If Not DirectoryExists(cboFile.Text) Then
            MsgBox("Directory does not exist!", MsgBoxStyle.Critical, "Error!")
            Textbox_HighlightText(cboFile)
            Exit Sub
        End If
        FileInfo.Directory = DirectoryPath

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        ' This lists the current names only. The Name, Path and Rename arrays and the New Name
        ' column are not filled, so Submit waits for the next preview.
        cmdSubmit.Enabled = False
        msfFileRename.Rows = 1
        Count = 0
        Directory = New System.IO.DirectoryInfo(DirectoryPath)
        ' Rows follow the same GetFiles order that a preview would use.
        For Each File In Directory.GetFiles
            Me.msfFileRename.Rows = Me.msfFileRename.Rows + 1

            msfFileRename.TextMatrix(msfFileRename.Rows - 1, 0) = _
                msfFileRename.Rows - 1

            msfFileRename.TextMatrix(msfFileRename.Rows - 1, 1) = File.Name
        Next


        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub lblAddDeleteDir_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lblAddDeleteDir.LinkClicked
        Dim frmDir As New frmDirectory
        frmDir.ShowDialog()

        cboFile.Items.Clear()
        For X As Integer = 1 To DIR_DIAG.UBound
            cboFile.Items.Add(DIRD(X).Name)
        Next
    End Sub

    Private Sub lblOpen_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lblOpen.LinkClicked
        ' The combo text is passed as typed, without the trailing backslash or the existence check
        ' that Preview uses.
        OpenBrowser(cboFile.Text)
    End Sub

    Private Sub cboFile_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cboFile.SelectedIndexChanged
        ' This handler runs on a selection from the list, so text typed into the combo is not
        ' saved here.
        SaveSetting("Jalveto", "File_Renamer", "cboFile_Text", cboFile.Text)
    End Sub

    Private Sub lblAddLeft_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAddLeft.LinkClicked
        ' The flag stops optLeft_CheckedChanged from opening a second dialog while the option is
        ' checked in code.
        Boolean_DoNotoptLeft = True
        optLeft.Checked = True
        Text_AddLeft = String.Empty

        Dim frmAddLeftNew As New frmAddLeft
        frmAddLeftNew.ShowDialog()

        Boolean_DoNotoptLeft = False
    End Sub

    Private Sub optReplace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optReplace.CheckedChanged
        ' The handler returns early while a link label is setting the option, because that label
        ' opens the dialog itself.
        If Boolean_DoNotoptReplace = True Then Exit Sub

        ' The handler also runs when the option is unchecked, and then it does nothing. The dialog
        ' opens only when the option becomes checked, so clicking an option that is already
        ' checked does not reopen it.
        If optReplace.Checked = True Then
            Text_Find = String.Empty : Text_Replace = String.Empty

            Dim frmFindReplaceNew As New frmFindReplace
            frmFindReplaceNew.ShowDialog()

            cboFile.Items.Clear()
            For X As Integer = 1 To DIR_DIAG.UBound
                cboFile.Items.Add(DIRD(X).Name)
            Next
        End If
    End Sub

    Private Sub optLeft_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles optLeft.CheckedChanged
        ' The handler returns early while lblAddLeft sets the option, because that label opens the
        ' dialog itself.
        If Boolean_DoNotoptLeft = True Then Exit Sub

        If optLeft.Checked = True Then
            Text_AddLeft = String.Empty

            Dim frmAddLeftNew As New frmAddLeft
            frmAddLeftNew.ShowDialog()
        End If
    End Sub

    Private Sub optEndFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEndFile.CheckedChanged
        ' The handler returns early while lblEndFile sets the option, because that label opens the
        ' dialog itself.
        If Boolean_DoNotoptEndFile = True Then Exit Sub

        If optEndFile.Checked = True Then
            Text_AddEnd = String.Empty

            Dim frmEndFile As New frmAddEnd
            frmEndFile.ShowDialog()
        End If
    End Sub

    Private Sub lblEndFile_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lblEndFile.LinkClicked
        ' The flag stops optEndFile_CheckedChanged from opening a second dialog while the option
        ' is checked in code.
        Boolean_DoNotoptEndFile = True
        optEndFile.Checked = True
        Text_AddEnd = String.Empty

        Dim frmEndFile As New frmAddEnd
        frmEndFile.ShowDialog()

        Boolean_DoNotoptEndFile = False
    End Sub

    Private Sub lblRename_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lblRename.LinkClicked
        ' The flag stops optRename_CheckedChanged from opening a second dialog while the option is
        ' checked in code.
        Boolean_DoNotoptRename = True
        optRename.Checked = True
        Text_Rename = String.Empty

        Dim frmRenameNew As New frmRename
        frmRenameNew.ShowDialog()

        Boolean_DoNotoptRename = False
    End Sub

    Private Sub optRename_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles optRename.CheckedChanged
        ' The handler returns early while lblRename sets the option, because that label opens the
        ' dialog itself.
        If Boolean_DoNotoptRename = True Then Exit Sub

        If optRename.Checked = True Then
            Text_Rename = String.Empty

            Dim frmRenameNew As New frmRename
            frmRenameNew.ShowDialog()
        End If
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles lblAbout.LinkClicked
        Dim frmAboutNew As New frmAbout
        frmAboutNew.ShowDialog()
    End Sub

End Class
