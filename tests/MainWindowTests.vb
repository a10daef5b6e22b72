''' <summary>
''' Drives frmMain through its rename modes and checks the old and new names that Rename shows in
''' the grid before anything is written. Each test gets a fresh working directory and a shown window
''' whose option dialogs are skipped. The test then sets the Text_ and Boolean_Choice globals
''' itself. Preview is the common path: folder, option, Rename, then read the grid. Dispose clears
''' the four skip flags so later tests start from the default.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly Window As frmMain

    Public Sub New()
        StartProgram()
        ' The rename dialogs are modal: each test sets the globals that they would set.
        Boolean_DoNotoptReplace = True : Boolean_DoNotoptLeft = True
        Boolean_DoNotoptEndFile = True : Boolean_DoNotoptRename = True
        Window = New frmMain
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
        Boolean_DoNotoptReplace = False : Boolean_DoNotoptLeft = False
        Boolean_DoNotoptEndFile = False : Boolean_DoNotoptRename = False
    End Sub

    ''' <summary>Checks the option, presses Rename on Folder and returns the grid's old and new names.</summary>
    Private Function Preview(ByVal Folder As String, ByVal ModeOption As RadioButton) As Dictionary(Of String, String)
        Window.cboFile.Text = Folder
        ModeOption.Checked = True
        Window.cmdRename.PerformClick()
        Dim Names As New Dictionary(Of String, String)
        ' Row 0 is the header, so data rows run from 1 to Rows - 1. Column 1 holds the old name
        ' and column 2 the new one, and the dictionary is keyed by the old name.
        For Row As Integer = 1 To Window.msfFileRename.Rows - 1
            Names.Add(Window.msfFileRename.TextMatrix(Row, 1), Window.msfFileRename.TextMatrix(Row, 2))
        Next
        Return Names
    End Function

    <Fact>
    Public Sub LoadListsTheFolderAndSavedFoldersShowOnce()
        ' The constructor's window is dropped so this test can start with one saved record,
        ' "/a\||||", and check that its folder shows in the combo once.
        Window.Dispose()
        StartProgram("/a\||||")
        Dim Shown As New frmMain
        Shown.Show()
        ' tmrLoad fills the combo after Show, so events are pumped until the timer is disabled.
        Do While Shown.tmrLoad.Enabled
            Application.DoEvents()
        Loop
        Assert.Equal({"/a\"}, Shown.cboFile.Items.Cast(Of String))

        Shown.cboFile.Text = MakeFolder("c.txt")
        Shown.cmdRename.PerformClick()
        Shown.cboFile.Text = MakeFolder("b.txt", "a.txt")
        Shown.cmdRefresh.PerformClick()
        ' Refresh lists the folder now in the combo, not the one last renamed: a header plus a.txt
        ' and b.txt gives 3 rows. The order of the two names is not checked, so they are sorted
        ' before comparing.
        Assert.Equal(3, Shown.msfFileRename.Rows)
        Assert.Equal({"a.txt", "b.txt"}, {Shown.msfFileRename.TextMatrix(1, 1), Shown.msfFileRename.TextMatrix(2, 1)}.OrderBy(Function(n) n))
        Assert.Equal("Old Name", Shown.msfFileRename.TextMatrix(0, 1))
        Assert.False(Shown.cmdSubmit.Enabled)
        Shown.Dispose()
    End Sub

    <Fact>
    Public Sub GridColumnWidthsAreKept()
        ' The width chosen is always different from the current one, so the check can pass only if
        ' the width set before Close reaches the reopened form.
        Dim Width As Integer = If(Window.msfFileRename.ColWidth(1) = 120, 130, 120)
        Window.msfFileRename.ColWidth(1) = Width
        Window.Close()
        Using Reopened As New frmMain
            Reopened.Show()
            Assert.Equal(Width, Reopened.msfFileRename.ColWidth(1))
        End Using
    End Sub

    <Fact>
    Public Sub CapitalizePreviews()
        Dim Folder As String = MakeFolder("the_big-day (2nd cut) x.mp3", "FILE.TXT")
        Dim Names As Dictionary(Of String, String) = Preview(Folder, Window.optCapitalize)
        ' The first letter and each letter after a non-letter is raised, including the one after
        ' the digit in 2nd. The extension keeps its case.
        Assert.Equal("The_Big-Day (2Nd Cut) X.mp3", Names("the_big-day (2nd cut) x.mp3"))
        Assert.Equal("FILE.TXT", Names("FILE.TXT"))

        Names = Preview(Folder, Window.optCapitalizeLower)
        Assert.Equal("The_Big-Day (2Nd Cut) X.mp3", Names("the_big-day (2nd cut) x.mp3"))
        ' optCapitalizeLower lowers the rest first, extension included, so FILE.TXT gives
        ' File.txt, while optCapitalize left it as it was.
        Assert.Equal("File.txt", Names("FILE.TXT"))

        Names = Preview(MakeFolder("ab_1", "cd_1"), Window.optCapitalize)
        Assert.Equal("Ab_1", Names("ab_1"))
        Assert.Equal("Cd_1", Names("cd_1"))
    End Sub

    <Fact>
    Public Sub ReplaceRegularPreviews()
        Dim Folder As String = MakeFolder("a1b22.txt")
        Boolean_Choice = "REGULAR"
        Text_Find = "b2" : Text_Replace = "X"
        ' A plain pattern is replaced where it occurs, here once: a1b22 becomes a1X2.
        Assert.Equal("a1X2.txt", Preview(Folder, Window.optReplace)("a1b22.txt"))
        Text_Find = "#" : Text_Replace = "0"
        ' # matches each digit, so the three digits become 0.
        Assert.Equal("a0b00.txt", Preview(Folder, Window.optReplace)("a1b22.txt"))
        Text_Find = "@" : Text_Replace = "-"
        ' @ matches each letter, extension included, so all six letters become -.
        Assert.Equal("-1-22.---", Preview(Folder, Window.optReplace)("a1b22.txt"))
        Text_Find = ""
        ' An empty pattern leaves the name as it is.
        Assert.Equal("a1b22.txt", Preview(Folder, Window.optReplace)("a1b22.txt"))
    End Sub

    <Fact>
    Public Sub ReplaceLeftPreviews()
        Boolean_Choice = "LEFT"
        Text_Find = "##@" : Text_Replace = "x"
        ' In LEFT mode the pattern must match at the start: ## takes 12 and @ takes a, and x
        ' replaces those three characters, leaving xb.txt.
        Assert.Equal("xb.txt", Preview(MakeFolder("12ab.txt"), Window.optReplace)("12ab.txt"))
    End Sub

    <Fact>
    Public Sub AddLeftAndEndPreview()
        Dim Folder As String = MakeFolder("song.mp3")
        Text_AddLeft = "new_"
        Assert.Equal("new_song.mp3", Preview(Folder, Window.optLeft)("song.mp3"))
        Text_AddEnd = "_v2"
        ' The added end text goes before the extension.
        Assert.Equal("song_v2.mp3", Preview(Folder, Window.optEndFile)("song.mp3"))
    End Sub

    <Fact>
    Public Sub UppercaseAndRenamePreview()
        Dim Folder As String = MakeFolder("a.jpg", "b.png")
        ' Uppercase raises the extension as well.
        Assert.Equal("A.JPG", Preview(Folder, Window.optUppercase)("a.jpg"))
        Text_Rename = "pic"
        ' Rename numbers the files from 1 after an underscore. Which file gets which number is not
        ' checked, so the names are compared sorted and without extensions.
        Assert.Equal({"pic_1", "pic_2"}, Preview(Folder, Window.optRename).Values.Select(Function(n) IO.Path.GetFileNameWithoutExtension(n)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub SubmitRenamesTheFilesOnDisk()
        Dim Folder As String = MakeFolder("one.txt", "two.txt")
        Text_AddLeft = "x_"
        Preview(Folder, Window.optLeft)
        Assert.True(Window.cmdSubmit.Enabled)
        Window.cmdSubmit.PerformClick()
        Assert.Equal({"x_one.txt", "x_two.txt"}, FilesIn(Folder))
        ' Submit disables itself once the preview is applied.
        Assert.False(Window.cmdSubmit.Enabled)
    End Sub

    <Fact>
    Public Sub SubmitSkipsUnchangedNamesAndListsTakenOnes()
        Dim Folder As String = MakeFolder("B.TXT", "b.txt")
        Preview(Folder, Window.optUppercase)
        ' B.TXT is unchanged and is skipped without a message. The new name for b.txt is already
        ' taken, so b.txt is listed and left as it is.
        Assert.Equal({"These files were not renamed:" & vbCrLf & "b.txt"}, Answer(Sub() Window.cmdSubmit.PerformClick()))
        Assert.Equal({"B.TXT", "b.txt"}, FilesIn(Folder))
    End Sub

    <Fact>
    Public Sub MissingFolderIsRefused()
        ' tmrLoad's second Load sets the combo's text, so the test types after it, as a user does.
        Do While Window.tmrLoad.Enabled
            Application.DoEvents()
        Loop
        Dim Folder As String = MakeFolder("one.txt")
        Text_AddLeft = "x_"
        Preview(Folder, Window.optLeft)
        Assert.Equal({"Directory does not exist!", "Directory does not exist!"},
                     Answer(Sub()
                                Window.cboFile.Text = Folder & "/missing"
                                Window.cmdRename.PerformClick()
                                Window.cboFile.Text = ""
                                Window.cmdRefresh.PerformClick()
                            End Sub))
        ' The refused Rename and Refresh leave the earlier preview in place, so Submit still
        ' renames one.txt.
        Window.cmdSubmit.PerformClick()
        Assert.Equal({"x_one.txt"}, FilesIn(Folder))
    End Sub
End Class
