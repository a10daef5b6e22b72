''' <summary>
''' Drives frmNumeric to rename a numbered series: files named img plus a number, from the start
''' file to the end file, become new_ followed by numbers counting up from 5. RenameSeries fills the
''' form and returns every message box it raises. The tests check a plain series, a gap, zero
''' padding, where the range ends and missing input, and after each one they look at the folder on
''' disk.
''' </summary>
Public Class NumericTests
    ''' <summary>Fills frmNumeric as a user does and presses Rename; returns the message boxes' texts.</summary>
    Private Shared Function RenameSeries(ByVal Folder As String, ByVal StartFile As String, ByVal EndFile As String) As List(Of String)
        Using Dialog As New frmNumeric
            Dialog.Show()
            Dialog.txtFile.Text = Folder
            Dialog.txtOldBase.Text = "img"
            Dialog.txtStart.Text = StartFile
            Dialog.txtEnd.Text = EndFile
            Dialog.txtNewBase.Text = "new"
            Dialog.optDelimiter.Checked = True
            Dialog.txtDelimiter.Text = "_"
            Dialog.txtStartNumber.Text = "5"
            Return Answer(Sub() Dialog.cmdRename.PerformClick())
        End Using
    End Function

    <Fact>
    Public Sub SeriesIsRenamed()
        Dim Folder As String = MakeFolder("img1.jpg", "img2.jpg", "img3.jpg", "img4.jpg")
        Assert.Equal({"Files were renamed without any problems!"}, RenameSeries(Folder, "img1.jpg", "img3.jpg"))
        Assert.Equal({"img4.jpg", "new_5.jpg", "new_6.jpg", "new_7.jpg"}, FilesIn(Folder))
        ' MakeFolder writes each name into its file, so new_6.jpg holding img2.jpg shows that the
        ' numbers follow the old order.
        Assert.Equal("img2.jpg", IO.File.ReadAllText(IO.Path.Combine(Folder, "new_6.jpg")))
        ' The delimiter typed on the form is kept in the settings.
        Assert.Equal("_", GetSetting(APP_NAME, SEC_NAME, "Delimiter"))
    End Sub

    <Fact>
    Public Sub GapInSeriesIsWarnedAndNumbersStayContinuous()
        Dim Folder As String = MakeFolder("img1.jpg", "img2.jpg", "img4.jpg")
        Dim Texts As List(Of String) = RenameSeries(Folder, "img1.jpg", "img4.jpg")
        Assert.Equal({"Numeric gaps in the file names exist within the directory. Please check to see your targeted files were renamed."}, Texts)
        ' img3 is missing, so a warning replaces the success message, but the new numbers run 5 to
        ' 7 without a gap.
        Assert.Equal({"new_5.jpg", "new_6.jpg", "new_7.jpg"}, FilesIn(Folder))
    End Sub

    <Fact>
    Public Sub ZeroPaddedSeriesIsRenamedAndRangeEndsAtTheEndNumber()
        Dim Folder As String = MakeFolder("img008.jpg", "img009.jpg", "img010.jpg")
        RenameSeries(Folder, "img008.jpg", "img010.jpg")
        ' Numbers are read by value, so 008, 009 and 010 form one series despite the padding and
        ' the width change.
        Assert.Equal({"new_5.jpg", "new_6.jpg", "new_7.jpg"}, FilesIn(Folder))

        Folder = MakeFolder("img2.jpg", "img3.jpg", "IMG4.jpg", "img5.jpg")
        RenameSeries(Folder, "img2.jpg", "IMG4.jpg")
        ' Only img2 and img3 are renamed, while IMG4 and img5 stay as they are.
        Assert.Equal({"IMG4.jpg", "img5.jpg", "new_5.jpg", "new_6.jpg"}, FilesIn(Folder))
    End Sub

    <Fact>
    Public Sub MissingStartFileOrFolderIsRefused()
        Dim Folder As String = MakeFolder("img1.jpg", "img2.jpg")
        Assert.Equal({"Please enter an existing file!"}, RenameSeries(Folder, "img0.jpg", "img2.jpg"))
        Assert.Equal({"Directory does not exist!"}, RenameSeries(Folder & "/missing", "img1.jpg", "img2.jpg"))
        ' Neither refusal renames anything.
        Assert.Equal({"img1.jpg", "img2.jpg"}, FilesIn(Folder))
    End Sub
End Class
