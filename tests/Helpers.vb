<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Helpers
    ''' <summary>
    ''' Runs Action and answers each message box it raises with the button Reply; returns the
    ''' boxes' texts in order (Mono's message box form keeps its text in msgbox_text).
    ''' </summary>
    Public Function Answer(ByVal Action As Action, Optional ByVal Reply As String = "OK") As List(Of String)
        Dim Texts As New List(Of String)
        Dim Answered As New List(Of Form)
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        Dim TextField As FieldInfo = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If TextField Is Nothing OrElse Answered.Contains(Box) Then Continue For
                                        Answered.Add(Box)
                                        Texts.Add(CStr(TextField.GetValue(Box)))
                                        Box.Controls.OfType(Of Button).First(Function(b) b.Text = Reply).PerformClick()
                                    Next
                                End Sub
        Closer.Start()
        Try
            Action()
        Finally
            Closer.Dispose()
        End Try
        Return Texts
    End Function

    Public Sub ClickLink(ByVal Link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    ''' <summary>A new empty folder holding the given files.</summary>
    Public Function MakeFolder(ParamArray Names() As String) As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        For Each Name As String In Names
            IO.File.WriteAllText(IO.Path.Combine(Folder, Name), Name)
        Next
        Return Folder
    End Function

    ''' <summary>
    ''' Starts as Sub Main does, in a new working directory (the program keeps its data under it),
    ''' with DIR_DIAG.dat holding Data when Data is given.
    ''' </summary>
    Public Sub StartProgram(Optional ByVal Data As String = Nothing)
        Environment.CurrentDirectory = MakeFolder()
        LoadProgramData()
        LoadFileLocations()
        If Data IsNot Nothing Then IO.File.WriteAllText(SavedDirectories.DIR_DIAG.File_01, Data)
        DefaultMain.LoadData()
    End Sub

    Public Function FilesIn(ByVal Folder As String) As String()
        Return IO.Directory.GetFiles(Folder).Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function
End Module
