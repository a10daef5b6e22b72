Module SavedDirectories
    Public DIRD(SavedDirectoriesDiagnostics.UBoundMax) As SavedDirectoriesData
    Public Counter As SavedDirectoriesCounter
    Public DIR_DIAG As SavedDirectoriesDiagnostics
    Public BackupType As Integer
    Public ExecuteSave As Boolean = True

    Enum BackupTypes
        Replicate
        Add
    End Enum

    Structure SavedDirectoriesData
        Public Name As String
        Public Field_1 As String
    End Structure

    Structure SavedDirectoriesCounter
        'Provides checks and balances for testing to insure function runs expected number of times>
        Public LoadData As Double
        Public SaveData As Double
        Public DeleteData As Double
        Public DeleteRecord As Double
        Public Buffer As String
    End Structure

    Structure SavedDirectoriesDiagnostics
        'Used to detect errors, testing, and counters>
        Const LastDataField As Double = 2
        Const LastFillerField As Double = 5

        'NNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNN>
        Public File_01 As String
        Public FileBackup As String
        Public Buffer As String

        'uuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuuu>
        Const UBoundMax As Double = 100 - 1
        Public Index As Double
        Public LBound As Double
        Public UBound As Double

        'NNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNNN>
        Public ProgBarLoadData As String
        Public ProgBarSaveData As String

    End Structure

    Public Sub InitializeData(ByVal NewRecord As Boolean, Optional ByVal Index As Integer = 0)
        'Assign default values to directory contents>
    End Sub

    ''' <summary>
    ''' Each record takes exactly five "|"-separated fields: Name, Field_1 and three fillers. A file
    ''' whose field count is off by one shifts every later record.
    ''' </summary>
    Sub LoadData(Optional ByVal BackupFile As Boolean = False)
        'Reads directory option records from the data file into DIRD>

        'Can be used to test LoadData function by calling procedure more than once>
        Counter.LoadData += 1

        If BackupFile = False Then
            DIR_DIAG.Buffer = Read_DataTextFile(DIR_DIAG.File_01)
        Else
            DIR_DIAG.Buffer = Read_DataTextFile(DIR_DIAG.FileBackup)
        End If

        Dim iTotalFields As Double = Get_FieldCount(DIR_DIAG.Buffer)
        Dim iFieldCount As Double

        Dim DataBuffer(iTotalFields) As String
        ' ReDim without Preserve discards any records already in DIRD. For example, 10 fields give
        ' CInt(2) + 9999 = 10001 slots.
        ReDim DIRD(CInt(iTotalFields / SavedDirectoriesDiagnostics.LastFillerField) + 9999)

        'Rest before loading so total number of fields can be obtained>
        DIR_DIAG.LBound = 1
        DIR_DIAG.UBound = 0

        'Set up sequential reads by locating start of Buffer>
        Sequential_Get_Field_String = DIR_DIAG.Buffer

        Dim iFieldRecord As Double

        'Begin sequential reads until all strings pulled from Buffer and loaded into DataBuffer fields index.
        For iFieldRecord = 1 To iTotalFields
            DataBuffer(iFieldRecord) = Sequential_Get_Field()
            iFieldCount += 1

            'These tests for UBound are required because there are example config files that can be 
            'downloaded that have several blank records. A blank record's fields are not stored.>
            If iFieldCount = 1 And DataBuffer(iFieldRecord) <> "" Then DIR_DIAG.UBound += 1

            Select Case iFieldCount
                Case 1
                    If DataBuffer(iFieldRecord) <> "" Then DIRD(CInt(DIR_DIAG.UBound)).Name = DataBuffer(iFieldRecord)
                Case SavedDirectoriesDiagnostics.LastDataField
                    If DataBuffer(iFieldRecord - 1) <> "" Then DIRD(CInt(DIR_DIAG.UBound)).Field_1 = DataBuffer(iFieldRecord)
                ' Fields 3 to 5 are read but ignored. Resetting here makes the next field the
                ' start of a new record.
                Case SavedDirectoriesDiagnostics.LastFillerField
                    'File Diagonstic specific code>
                    iFieldCount = 0
            End Select
        Next
    End Sub

    Sub SaveData(Optional ByVal BackupFile As Boolean = False)
        'Termination of program will dump data to the DIR_DIAG.Buffer. At a stage in the develpment 
        'everything will be read from file and updated (activated atend) before shutdown. This procedure
        'writes the data to disk.

        'Can be used to test SaveData function by calling procedure more than once>
        Counter.SaveData += 1

        ' DeleteData copies its SaveNewData argument here, and that argument defaults to False. A
        ' plain DeleteData call therefore blocks every later save until ExecuteSave is set True
        ' again.
        If ExecuteSave = False Then
            MsgBox("Save not executed from procedure SavedDirectories.SaveData." & rsvNL(2) & _
                "Because" & rsvTab(2) & "SavedDirectories.DeleteData.SaveNewData = False" & rsvNL(1) & _
                "Explanation" & rsvTab(1) & "Application assumes you don't want to save over existing data!", MsgBoxStyle.Critical, "DEVELOPER REMINDER")
            Exit Sub
        End If

        DIR_DIAG.Buffer = String.Empty

        'Set up data to be written to disk as an integral string with seperators>
        'Output fields default to null(False) or zero(True) if the user has not interacted with them
        '   by saving or cancel which would change them to values other than defaults. At a later
        '   stage in development of this project the output will also filter for default value selections.
        Dim iRecord As Double
        Dim iFields As Double

        ' With no records the loop does not run, and an empty string overwrites the file.
        For iRecord = DIR_DIAG.LBound To DIR_DIAG.UBound
            DIR_DIAG.Buffer &= DIRD(iRecord).Name & REC_DIV
            DIR_DIAG.Buffer &= DIRD(iRecord).Field_1

            'Add fillers to keep file the same fields. In the future these will
            'be used for many other variables to be stored in the data row>
            For iFields = 3 To SavedDirectoriesDiagnostics.LastFillerField
                DIR_DIAG.Buffer &= REC_DIV
            Next
            'Add record divider or end of data row marker unless it is the last record.>
            If iRecord < DIR_DIAG.UBound Then DIR_DIAG.Buffer &= REC_DIV
        Next

        If BackupFile = False Then
            Save_DataTextFile(DIR_DIAG.File_01, DIR_DIAG.Buffer)
        Else
            Save_DataTextFile(DIR_DIAG.FileBackup, DIR_DIAG.Buffer)
        End If
    End Sub

    Sub DeleteData(Optional ByVal BackupFile As Boolean = False, Optional ByVal SaveNewData As Boolean = False)
        'This deletes the data file stored with CommonTasks.Save_DataTextFile. This process is usually 
        'consider prior to saving new data. The choice to save it (default) uses the DIR_DIAG.File_01
        'but saves require the programmer to specify the file. 

        'Can be used to test DeleteData function by calling procedure more than once>
        Counter.DeleteData += 1

        ExecuteSave = SaveNewData

        If SaveNewData = True Then
            If BackupFile = False Then
                DeleteFile(DIR_DIAG.File_01)
            Else
                DeleteFile(DIR_DIAG.FileBackup)
            End If
        End If

        'No records now>
        DIR_DIAG.UBound = 0

        'Rest must occur by calling module if multiple actions are taken>
    End Sub

    ''' <summary>
    ''' RecordIndex must be between 1 and UBound. Later records move down one slot, and the old last
    ''' slot keeps a copy. With no records, UBound becomes -1.
    ''' </summary>
    Sub DeleteRecord(ByVal RecordIndex As Double)
        Counter.DeleteRecord += 1

        If RecordIndex <> DIR_DIAG.UBound Then
            'Overwrite current data in record slot>
            Dim iRecord As Double
            For iRecord = RecordIndex To DIR_DIAG.UBound - 1
                DIRD(iRecord).Name = DIRD(iRecord + 1).Name
                DIRD(iRecord).Field_1 = DIRD(iRecord + 1).Field_1
            Next
        End If

        'The delete will copy last record completely instead of setting field data to null string>
        DIR_DIAG.UBound -= 1
    End Sub

    Function WriteCounters() As String
        'Dump to file or print>
        Counter.Buffer = rsvNL(1)
        Counter.Buffer = Counter.Buffer & "===============================" & rsvNL(1)
        Counter.Buffer = Counter.Buffer & "Counter from SavedDirectories Module" & rsvNL(1)
        Counter.Buffer = Counter.Buffer & "-------------------------------" & rsvNL(2)
        Counter.Buffer = Counter.Buffer & "LoadData.................. " & Counter.LoadData & rsvNL(1)
        Counter.Buffer = Counter.Buffer & "SaveData.................. " & Counter.SaveData & rsvNL(1)
        Counter.Buffer = Counter.Buffer & "DeleteData................ " & Counter.DeleteData & rsvNL(1)
        Counter.Buffer = Counter.Buffer & "DeleteRecord.............. " & Counter.DeleteRecord & rsvNL(1)

        Return Counter.Buffer
    End Function
End Module
