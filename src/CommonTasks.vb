Module CommonTasks
    'Set by the caller before the first Sequential_Get_Field call; each call takes one field off its front>
    Public Sequential_Get_Field_String As String

    Public Function OSLoginUserName() As String
        Return Environment.UserName
    End Function

    'Under Mono, MONO_IOMAP maps the backslashes of a relative path only once it is made full>
    Public Function DirectoryExists(ByVal Path As String) As Boolean
        If String_IsEmpty(Path) Then Return False
        Return System.IO.Directory.Exists(System.IO.Path.GetFullPath(Path))
    End Function

    Public Sub CreateDirectory(ByVal Path As String)
        'Under Mono, MONO_IOMAP maps a backslash to a folder level when a file is opened, but not here>
        System.IO.Directory.CreateDirectory(Path.Replace("\"c, System.IO.Path.DirectorySeparatorChar))
    End Sub

    Public Function FileExists(ByVal Path As String) As Boolean
        Return System.IO.File.Exists(System.IO.Path.GetFullPath(Path))
    End Function

    Public Sub FileCopy(ByVal Source As String, ByVal Destination As String)
        System.IO.File.Copy(Source, Destination, True)
    End Sub

    Public Sub DeleteFile(ByVal Path As String)
        System.IO.File.Delete(Path)
    End Sub

    Public Function rsvNL(ByVal Count As Integer) As String
        Return Replace(Space(Count), " ", vbCrLf)
    End Function

    Public Function rsvTab(ByVal Count As Integer) As String
        Return Strings.StrDup(Count, vbTab)
    End Function

    Public Sub Save_DataTextFile(ByVal Path As String, ByVal Text As String)
        System.IO.File.WriteAllText(Path, Text)
    End Sub

    Public Function Read_DataTextFile(ByVal Path As String) As String
        'A first run has no data file yet>
        If FileExists(Path) = False Then Return String.Empty
        Return System.IO.File.ReadAllText(Path)
    End Function

    Public Function Get_FieldCount(ByVal Buffer As String) As Integer
        If Len(Buffer) = 0 Then Return 0
        Return Split(Buffer, REC_DIV).Length
    End Function

    Public Function Sequential_Get_Field() As String
        Dim iDivider As Integer = InStr(Sequential_Get_Field_String, REC_DIV)
        If iDivider = 0 Then
            Sequential_Get_Field = Sequential_Get_Field_String
            Sequential_Get_Field_String = String.Empty
        Else
            Sequential_Get_Field = Strings.Left(Sequential_Get_Field_String, iDivider - 1)
            Sequential_Get_Field_String = Mid(Sequential_Get_Field_String, iDivider + 1)
        End If
    End Function

    Public Sub Textbox_HighlightText(ByVal TextControl As Control)
        TextControl.Focus()
        If TypeOf TextControl Is TextBoxBase Then CType(TextControl, TextBoxBase).SelectAll()
        If TypeOf TextControl Is ComboBox Then CType(TextControl, ComboBox).SelectAll()
    End Sub

    Public Function Textbox_IsEmpty(ByVal TextControl As TextBox) As Boolean
        Return String_IsEmpty(TextControl.Text)
    End Function

    Public Function String_IsEmpty(ByVal Text As String) As Boolean
        Return Len(Text) = 0
    End Function

    Public Function IsLetter(ByVal Character As String) As Boolean
        Return Char.IsLetter(Character, 0)
    End Function

    Public Sub OpenBrowser(ByVal Target As String)
        'Hands a web address or a folder to the desktop's opener. Mono splits the arguments as a shell
        'does, so the target is quoted and its backslashes doubled>
        Process.Start("xdg-open", """" & Target.Replace("\", "\\") & """")
    End Sub

    Public Sub FlexGrid_LoadColumnSize(ByVal GridName As String, ByVal Grid As AxMSFlexGridLib.AxMSFlexGrid, ByVal Section As String)
        For iCol As Integer = 0 To Grid.Cols - 1
            Grid.ColWidth(iCol) = CInt(GetSetting(APP_NAME, Section, GridName & "_ColWidth" & iCol, CStr(Grid.ColWidth(iCol))))
        Next
    End Sub

    Public Sub FlexGrid_SaveColumnSize(ByVal GridName As String, ByVal Grid As AxMSFlexGridLib.AxMSFlexGrid, ByVal Section As String)
        For iCol As Integer = 0 To Grid.Cols - 1
            SaveSetting(APP_NAME, Section, GridName & "_ColWidth" & iCol, CStr(Grid.ColWidth(iCol)))
        Next
    End Sub
End Module
