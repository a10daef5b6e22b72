''' <summary>
''' Drives frmDirectory as a user does to add, refuse, replace and delete saved folders, then checks
''' the list, the saved file and what a later LoadData reads back. SaveFolder picks a list entry,
''' types a folder and fires the save link, and SavedFile reads the file those saves write.
''' StartProgram gives the test its own working directory, so it begins with no saved folders.
''' </summary>
Public Class DirectoryTests
    Private Shared Sub SaveFolder(ByVal Dialog As frmDirectory, ByVal Entry As Integer, ByVal Folder As String)
        Dialog.lstDirectory.SelectedIndex = Entry
        Dialog.txtFile.Text = Folder
        ClickLink(Dialog.lblSave)
    End Sub

    Private Shared Function SavedFile() As String
        Return IO.File.ReadAllText(SavedDirectories.DIR_DIAG.File_01)
    End Function

    <Fact>
    Public Sub FoldersAreAddedRefusedReplacedDeletedAndReadBack()
        StartProgram()
        Dim First As String = MakeFolder(), Second As String = MakeFolder(), Third As String = MakeFolder()
        Using Dialog As New frmDirectory
            Dialog.Show()
            SaveFolder(Dialog, 0, First)
            SaveFolder(Dialog, 0, Second & "\")
            ' Each folder is stored with one trailing backslash, whether typed or not, followed by
            ' four empty fields, all joined by |.
            Assert.Equal(First & "\|||||" & Second & "\||||", SavedFile())

            Assert.Equal({"Cannot add directory, it already exists!"}, Answer(Sub() SaveFolder(Dialog, 0, First)))
            Assert.Equal({"Directory does not exist!"}, Answer(Sub() SaveFolder(Dialog, 0, First & "/missing")))
            Assert.Equal(2, SavedDirectories.DIR_DIAG.UBound)

            Answer(Sub() SaveFolder(Dialog, Dialog.lstDirectory.Items.IndexOf(Second & "\"), Third), "Yes")
            Assert.False(Dialog.lblSave.Enabled)
            Dialog.lstDirectory.SelectedItem = First & "\"
            Answer(Sub() ClickLink(Dialog.lblDelete), "Yes")
            Assert.Equal({" <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<  CLICK HERE TO ENTER NEW DIRECTORY  >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>", Third & "\"}, Dialog.lstDirectory.Items.Cast(Of String))
        End Using

        ' LoadData rereads the file, so Third being the only record shows that the replace and the
        ' delete reached disk.
        DefaultMain.LoadData()
        Assert.Equal(1, SavedDirectories.DIR_DIAG.UBound)
        Assert.Equal(Third & "\", DIRD(1).Name)
    End Sub
End Class
