Option Strict On
Option Explicit On

Public Class frmNumeric
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Global Vars "

    Private Delimiter As String

#End Region

#Region " Form Load "

    Private Sub frmNumeric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Const blnTrue As Boolean = True

        txtFile.Text = GetSetting("Jalveto", "File_Renamer", "txtFile", "")
        txtNewBase.Text = GetSetting("Jalveto", "File_Renamer", "txtNewBase", "")
        txtOldBase.Text = GetSetting("Jalveto", "File_Renamer", "txtOldBase", "")
        txtStart.Text = GetSetting("Jalveto", "File_Renamer", "txtStart", "")
        txtEnd.Text = GetSetting("Jalveto", "File_Renamer", "txtEnd", "")
        Delimiter = GetSetting("Jalveto", "File_Renamer", "Delimiter", "")
        txtStartNumber.Text = GetSetting("Jalveto", "File_Renamer", "txtStartNumber", "")

        ' Setting either option raises its CheckedChanged handler, which enables or greys out the
        ' delimiter box.
        If CommonTasks.String_IsEmpty(Delimiter) = blnTrue Then
            optNoDelimiter.Checked = True
        Else
            optDelimiter.Checked = True
            txtDelimiter.Text = Delimiter
        End If
    End Sub

#End Region

#Region " Rename "

    Private Sub cmdRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRename.Click
        Const blnTrue As Boolean = True
        Dim i As Integer
        Dim fileNumber As Integer
        Dim fileCount As Integer
        Dim intNextNumber As Integer
        Dim strDelimiter As String
        Dim strNewBase As String
        Dim strOldBase As String
        Dim blnGapExists As Boolean
        Dim extStartFile As String
        Dim strFileStartIndex As String
        Dim strFileEndIndex As String
        Dim numStartIndex As Integer
        Dim numEndIndex As Integer
        Dim strEndDigits As String
        Dim myDir As System.IO.DirectoryInfo
        Dim myFile As System.IO.FileInfo
        Dim loopOne As Integer
        Dim countOne As Integer
        Dim strStartDigits As String
        Dim loopTwo As Integer
        Dim countTwo As Integer

        'Make sure directory has a \ on end
        Dim strDirectory As String
        strDirectory = txtFile.Text

        If Strings.Right(strDirectory, 1) <> "\" Then
            'Directory is missing a \ which I append
            strDirectory = strDirectory & "\"
        End If

        ' All validation exits come before the wait cursor is set, so an input error leaves the
        ' form usable.
        If CommonTasks.DirectoryExists(txtFile.Text) <> blnTrue Then
            MsgBox("Directory does not exist!", MsgBoxStyle.Critical, "Error!")
            CommonTasks.Textbox_HighlightText(txtFile)
            Exit Sub
        End If

        'Check new base name
        If CommonTasks.Textbox_IsEmpty(txtNewBase) = blnTrue Then
            MsgBox("Please enter new base name!", MsgBoxStyle.Critical, "Error!")
            txtNewBase.Select()
            Exit Sub
        End If

        'Make sure start file exists
        If CommonTasks.FileExists(strDirectory & txtStart.Text) <> blnTrue Then
            MsgBox("Please enter an existing file!", MsgBoxStyle.Critical, "Error!")
            CommonTasks.Textbox_HighlightText(txtStart)
            Exit Sub
        End If

        myFile = New System.IO.FileInfo(strDirectory & txtStart.Text)
        extStartFile = myFile.Extension

        'Make sure end file exists
        If CommonTasks.FileExists(strDirectory & txtEnd.Text) <> blnTrue Then
            MsgBox("Please enter an existing file!", MsgBoxStyle.Critical, "Error!")
            CommonTasks.Textbox_HighlightText(txtEnd)
            Exit Sub
        End If

        myFile = New System.IO.FileInfo(strDirectory & txtEnd.Text)

        'Make sure extensions are the same
        If extStartFile <> myFile.Extension Then
            MsgBox("Both start and end files must have same extensions!", MsgBoxStyle.Critical, "Error!")
            CommonTasks.Textbox_HighlightText(txtStart)
            Exit Sub
        End If

        ' IsNumeric also accepts values such as 2.5, which CInt later rounds to 2.
        If IsNumeric(txtStartNumber.Text) = False Then
            MsgBox("A numeric value for start number must be entered!", MsgBoxStyle.Critical, "Error!")
            CommonTasks.Textbox_HighlightText(txtStartNumber)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        cmdRename.Enabled = False

        'Find the starting index for numbers in the start file
        strFileStartIndex = Strings.Left(txtStart.Text, Len(txtStart.Text) - Len(extStartFile))

        'Find the ending index for numbers in the end file
        strFileEndIndex = Strings.Left(txtEnd.Text, Len(txtEnd.Text) - Len(extStartFile))

        'Find where numeric start and end
        If IsNumeric(Strings.Right(strFileStartIndex, 1)) = False Then
            'No numeric character at end of base name
            numStartIndex = 0
        Else
            ' Collect trailing digits right to left. For photo0012.jpg the extension is cut off to
            ' leave photo0012, and 0012 gives 12. With no trailing digit the start number stays 0.
            For loopOne = 1 To Len(strFileStartIndex)
                countOne = Len(strFileStartIndex) - (loopOne - 1)
                'If loop returns no numeric values it exits
                If IsNumeric(Mid(strFileStartIndex, countOne, 1)) <> blnTrue Then
                    Exit For
                End If
                strStartDigits = Mid(strFileStartIndex, countOne, 1) & strStartDigits
            Next
            numStartIndex = CInt(strStartDigits)
        End If

        ' Without a trailing digit on the end file, the count of every file in the folder becomes
        ' the cap on loop passes. With one, the cap is the passes from the start number to it.
        If IsNumeric(Strings.Right(strFileEndIndex, 1)) = False Then
            'No numeric character at end of the end file name

            'Count directory files
            myDir = New System.IO.DirectoryInfo(strDirectory)

            'Count every file in the directory
            For Each myFile In myDir.GetFiles
                numEndIndex = numEndIndex + 1
            Next
        Else
            strEndDigits = String.Empty
            For loopTwo = 1 To Len(strFileEndIndex)
                countTwo = Len(strFileEndIndex) - (loopTwo - 1)
                'If loop returns no numeric values it exits
                If IsNumeric(Mid(strFileEndIndex, countTwo, 1)) <> blnTrue Then
                    Exit For
                End If
                strEndDigits = Mid(strFileEndIndex, countTwo, 1) & strEndDigits
            Next
            numEndIndex = CInt(strEndDigits) - numStartIndex + 1
        End If

        'Required information for routine
        strOldBase = txtOldBase.Text
        strNewBase = txtNewBase.Text
        strDelimiter = txtDelimiter.Text
        fileNumber = CInt(txtStartNumber.Text)
        ' intNextNumber advances only when a file is renamed, so missing old numbers leave no gap in
        ' the new series.
        intNextNumber = fileNumber

        i = numStartIndex
        Do
            fileCount = fileCount + 1
            Dim strFileName As String
            Dim strNewFileName As String

            ' Old names are rebuilt from the old base, the number padded with zeros to the start
            ' file's digit count and the start file's extension, e.g. img, 8 and .jpg give img8.jpg,
            ' and after photo0012.jpg comes photo0013.jpg.
            strFileName = strDirectory & strOldBase & i.ToString(New String("0"c, Len(strStartDigits))) & extStartFile
            ' For example, new, _, 1 and .jpg give new_1.jpg, or new1.jpg when No Delimiter has
            ' emptied the box.
            strNewFileName = strDirectory & strNewBase & txtDelimiter.Text & CStr(intNextNumber) & extStartFile

            'Check for and rename first file within loop
            If fileCount = 1 Then
                ' Windows names ignore case. If old and new names match this way, copying and then
                ' deleting would remove the only copy.
                If UCase(strDirectory & txtStart.Text) <> UCase(strNewFileName) Then
                    CommonTasks.FileCopy(strDirectory & txtStart.Text, strNewFileName)
                    CommonTasks.DeleteFile(strDirectory & txtStart.Text)
                End If
                intNextNumber = intNextNumber + 1
            Else
                If fileCount > numEndIndex Then
                    'Routine has reached ending number
                    Exit Do
                ElseIf CommonTasks.FileExists(strFileName) = blnTrue Then
                    If UCase(strFileName) <> UCase(strNewFileName) Then
                        CommonTasks.FileCopy(strFileName, strNewFileName)
                        CommonTasks.DeleteFile(strFileName)
                    End If
                    ' This is an exact, case-sensitive match on the end file's name, checked after
                    ' that file is renamed. If it never matches, only the pass cap ends the loop.
                    If strFileName = strDirectory & txtEnd.Text Then
                        'Routine has reached ending file
                        Exit Do
                    End If
                    intNextNumber = intNextNumber + 1
                Else
                    ' A missing number only sets the warning flag; i still advances to try the
                    ' next one.
                    blnGapExists = True
                End If
            End If
            i = i + 1
        Loop

        If blnGapExists = False Then
            MsgBox("Files were renamed without any problems!", MsgBoxStyle.Information, "File Rename Complete!")
        Else
            MsgBox("Numeric gaps in the file names exist within the directory. Please check to see your targeted files were renamed.", MsgBoxStyle.Exclamation, "File Rename Complete With Partial Success")
        End If

        ' Inputs are saved only after a rename finishes; any validation exit above keeps the
        ' previous settings.
        SaveSetting("Jalveto", "File_Renamer", "txtFile", txtFile.Text)
        SaveSetting("Jalveto", "File_Renamer", "txtNewBase", txtNewBase.Text)
        SaveSetting("Jalveto", "File_Renamer", "txtOldBase", txtOldBase.Text)
        SaveSetting("Jalveto", "File_Renamer", "txtStart", txtStart.Text)
        SaveSetting("Jalveto", "File_Renamer", "txtEnd", txtEnd.Text)
        ' The delimiter box is emptied when No Delimiter is chosen, so an empty saved value makes
        ' the next load select that option again.
        SaveSetting("Jalveto", "File_Renamer", "Delimiter", txtDelimiter.Text)
        SaveSetting("Jalveto", "File_Renamer", "txtStartNumber", txtStartNumber.Text)

        cmdRename.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Clear "

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtFile.Text = String.Empty
        txtNewBase.Text = String.Empty
        txtOldBase.Text = String.Empty
        txtStart.Text = String.Empty
        txtEnd.Text = String.Empty
        txtStartNumber.Text = String.Empty
        txtFile.Select()
    End Sub

#End Region

#Region " Check Box Events "

    Private Sub optDelimiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDelimiter.CheckedChanged
        'Check to see if selected
        Const blnTrue As Boolean = True

        If optDelimiter.Checked = blnTrue Then
            txtDelimiter.Enabled = True
            txtDelimiter.BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub optNoDelimiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNoDelimiter.CheckedChanged
        'Check to see if selected
        Const blnTrue As Boolean = True

        If optNoDelimiter.Checked = blnTrue Then
            txtDelimiter.Enabled = False
            txtDelimiter.BackColor = System.Drawing.Color.Gray
            txtDelimiter.Text = String.Empty
        End If
    End Sub

#End Region

#Region " File TextBox Events "

    Private Sub txtFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        'Show the full directory as a tooltip after each change to textbox
        ToolTip.SetToolTip(txtFile, txtFile.Text)
    End Sub

#End Region

End Class
