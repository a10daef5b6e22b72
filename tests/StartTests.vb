''' <summary>
''' Checks start-up and shutdown work: loading the saved folders from the data file, backing that
''' file up, skipping blank records, framing the exit report, and keeping the run counter and
''' first-run date from one start to the next. Each StartProgram call runs in a new working
''' directory.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsTheSavedFoldersAndBacksUpTheirFile()
        StartProgram("/a\|x||||/b\|y|||")
        BackupData()

        Assert.Equal(2, SavedDirectories.DIR_DIAG.UBound)
        Assert.Equal("/a\", DIRD(1).Name)
        Assert.Equal("x", DIRD(1).Field_1)
        Assert.Equal("/b\", DIRD(2).Name)
        ' BackupData copies the data file unchanged.
        Assert.Equal("/a\|x||||/b\|y|||", IO.File.ReadAllText(SavedDirectories.DIR_DIAG.FileBackup))
    End Sub

    <Fact>
    Public Sub FirstStartHasNoFoldersAndBlankRecordsAreSkipped()
        StartProgram()
        Assert.Equal(0, SavedDirectories.DIR_DIAG.UBound)

        ' The leading record has an empty name and is skipped, so /c\ becomes record 1.
        StartProgram("|||||/c\||||")
        Assert.Equal(1, SavedDirectories.DIR_DIAG.UBound)
        Assert.Equal("/c\", DIRD(1).Name)

        ' The fifteen fields form three records of five, and the middle record is all blank and is
        ' skipped, so /b\ is record 2.
        StartProgram("/a\|x|||||||||/b\|y|||")
        Assert.Equal(2, SavedDirectories.DIR_DIAG.UBound)
        Assert.Equal({"/a\", "x", "/b\"}, {DIRD(1).Name, DIRD(1).Field_1, DIRD(2).Name})
    End Sub

    <Fact>
    Public Sub ExitReportIsWritten()
        StartProgram()
        WriteProcedureCounters()

        Dim Report As String = IO.File.ReadAllText(PROGRAM.File_ProcedureCounter)
        Assert.StartsWith("BEGIN REPORT" & vbCrLf, Report)
        Assert.EndsWith(vbCrLf & "END REPORT", Report)
    End Sub

    <Fact>
    Public Sub RunCounterAndFirstRunDateAreKept()
        StartProgram()
        Dim Runs As Double = PROGRAM.Counter
        DefaultMain.SaveData()

        ' This start runs in a new working directory, yet the count saved by SaveData must still
        ' rise by one.
        StartProgram()
        Assert.Equal(Runs + 1, PROGRAM.Counter)
        Assert.Equal(GetSetting(APP_NAME, SEC_NAME, "InitialRun_Date"), PROGRAM.InitialRun_Date)
    End Sub
End Class
