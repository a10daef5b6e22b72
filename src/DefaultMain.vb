Module DefaultMain
    Public Const APP_NAME As String = "Jalveto"
    Public Const SEC_NAME As String = "File_Renamer"
    Public Const REC_DIV As String = "|"

    Public PROGRAM As ProgramData

    'Set by the rename dialogs and read by frmMain>
    Public Text_Find As String, Text_Replace As String, Boolean_Choice As String
    Public Text_AddLeft As String, Text_AddEnd As String, Text_Rename As String
    Public Boolean_DoNotoptReplace As Boolean, Boolean_DoNotoptLeft As Boolean
    Public Boolean_DoNotoptEndFile As Boolean, Boolean_DoNotoptRename As Boolean

    Structure ProgramData
        Public Const ID As String = "File_Renamer"  'What Developer calls app used for ini, registry reference>

        Public File_ProcedureCounter As String       'Location of diagnostic counters>

        'Default Directories Used by Program or Developer>
        Public Directory As String
        Public BackupDirectory As String
        Public Flex_Directory As String
        Public Flex_BackupDirectory As String
        Public Flex_DirectoryLoc As String

        'User Settings Values (GetSetting and SaveSetting)>
        Public InitialRun_Date As String
        Public LastRun_Date As String
        Public Counter As Double
    End Structure

    <STAThread()> _
    Sub Main()
        ' Order matters here. LoadProgramData sets PROGRAM.Directory, LoadFileLocations builds the
        ' data file paths from it, and LoadData then reads those paths.
        LoadProgramData()
        LoadFileLocations()
        BackupData()

        Dim frmSplash As New frmSplash
        frmSplash.ShowDialog()

        LoadData()

        Dim frmMenu As New frmMain_Old
        frmMenu.ShowDialog()
        SaveData()

        ' This runs only after the first window closes. The report goes to main_ProcCnt.txt inside
        ' PROGRAM.Directory, which LoadProgramData creates.
        WriteProcedureCounters()
    End Sub

    Public Sub LoadData()
        Call SavedDirectories.LoadData()
    End Sub

    Public Sub LoadProgramData()
        'Application Name used by Programmer to make this work on other machines.
        'Remember all machines have a user name and some may need to be defined.
        'On my development machine, the user name my_name~comp for more than one 
        'person I move the line to menu proc and add a few lines of code. R2.20061225>

        Dim strOSLoginName As String = CommonTasks.OSLoginUserName
        ' Both paths end in a backslash because file names are appended directly, as with
        ' main_ProcCnt.txt and DATAREAD.txt.
        PROGRAM.Directory = "C:\Documents and Settings\" & strOSLoginName & "\My Documents\Jalveto-data\Link_Manager\"
        PROGRAM.BackupDirectory = "C:\Documents and Settings\" & strOSLoginName & "\My Documents\Jalveto-data\Link_Manager\bu\"

        'Read-Write User settings are stored in the following HKCU subkey
        '-----------------------------------------------------------------
        'HKCU \ Software \ VB and VBA Program Settings>

        PROGRAM.File_ProcedureCounter = PROGRAM.Directory & "main_ProcCnt.txt"

        ' On a first run nothing is stored, so today's date is used. It persists only once
        ' SaveData writes it.
        PROGRAM.InitialRun_Date = GetSetting(APP_NAME, SEC_NAME, "InitialRun_Date", CStr(Date.Today))
        PROGRAM.LastRun_Date = CStr(Date.Today)
        ' The count is kept in the registry as text, and a value CDbl cannot parse throws here. A
        ' first run reads 0 and becomes 1.
        PROGRAM.Counter = CDbl(GetSetting(APP_NAME, SEC_NAME, "Counter", 0))
        PROGRAM.Counter += 1

        PROGRAM.Flex_Directory = PROGRAM.Directory
        PROGRAM.Flex_BackupDirectory = PROGRAM.BackupDirectory
        PROGRAM.Flex_DirectoryLoc = PROGRAM.Directory & "DATAREAD.txt"

        ' The backup folder sits inside PROGRAM.Directory, so that folder is checked and created
        ' first.
        If DirectoryExists(PROGRAM.Directory) = False Then Call CreateDirectory(PROGRAM.Directory)
        If DirectoryExists(PROGRAM.BackupDirectory) = False Then Call CreateDirectory(PROGRAM.BackupDirectory)
    End Sub

    Public Sub LoadFileLocations()
        SavedDirectories.DIR_DIAG.File_01 = PROGRAM.Directory & "DIR_DIAG.dat"
        SavedDirectories.DIR_DIAG.FileBackup = PROGRAM.Flex_BackupDirectory & "DIR_DIAG.dat"
    End Sub

    Public Sub BackupData()
        ' Skips the copy when no data file exists yet, as on a first run.
        If FileExists(SavedDirectories.DIR_DIAG.File_01) = True Then
            FileCopy(SavedDirectories.DIR_DIAG.File_01, SavedDirectories.DIR_DIAG.FileBackup)
        End If
    End Sub

    Public Sub SaveData()
        'Save information used to manage this configuration>
        SaveSetting(APP_NAME, SEC_NAME, "InitialRun_Date", PROGRAM.InitialRun_Date)
        SaveSetting(APP_NAME, SEC_NAME, "Counter", CStr(PROGRAM.Counter))
    End Sub

    Public Sub WriteProcedureCounters()
        'Grab global.Procedures from all visible modules, classes, forms>
        'Typcially open forms>
        Dim strBuffer As String = "BEGIN REPORT" & rsvNL(1) & "." & rsvNL(1) & "."

        'Call any procedures last so it can be used to track number of exits by moving to end>
        'At this point the global procedures used during testing have not been tagged>
        strBuffer &= "." & rsvNL(1) & "." & rsvNL(1) & "END REPORT"

        Call Save_DataTextFile(PROGRAM.File_ProcedureCounter, strBuffer)
    End Sub

    Public Function GLOBALTESTINGPROC()
        'JUST USED FOR IN-FORM TESTING
    End Function
End Module
