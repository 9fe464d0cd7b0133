''' <summary>
''' Runs timesetup.exe as a user does: started as a child process in a scratch folder that
''' stands for the recorder's drive, under the DISPLAY of the test run, and driven with xdotool.
''' </summary>
Module Recorder

    ' The tests' own forms need the display; it is opened once, by the first test, before any
    ' program is started.
    Private ReadOnly Screen As Drawing.Rectangle = SystemInformation.VirtualScreen

    ''' <summary>
    ''' A new scratch folder holding the given files, as name and content pairs.
    ''' </summary>
    Function Drive(ParamArray files() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "timesetup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To files.Length - 1 Step 2
            File.WriteAllText(Path.Combine(folder, files(i)), files(i + 1))
        Next
        Return folder
    End Function

    ''' <summary>
    ''' The content of a file in the folder, or Nothing when there is none.
    ''' </summary>
    Function Read(ByVal folder As String, ByVal name As String) As String
        Dim file_name As String = Path.Combine(folder, name)
        If File.Exists(file_name) Then Return File.ReadAllText(file_name)
        Return Nothing
    End Function

    ''' <summary>
    ''' Starts the program in the folder and takes each step in turn: "X Y" clicks that point of
    ''' the newest window, "key NAME" presses a key, anything else is typed. True when the program
    ''' then ends by itself; else it is killed.
    ''' </summary>
    Function Run(ByVal folder As String, ByVal ParamArray steps() As String) As Boolean
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "timesetup.exe") & """")
        info.WorkingDirectory = folder
        info.UseShellExecute = False
        Dim program As Process = Process.Start(info)
        Xdotool("search --sync --onlyvisible --name ""date_time.cfg Creator|timesetup""")
        Threading.Thread.Sleep(1500)

        For Each s As String In steps
            If Text.RegularExpressions.Regex.IsMatch(s, "^\d+ \d+$") Then
                Dim windows() As String = Xdotool("search --onlyvisible --name ""date_time.cfg Creator""").Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Xdotool("mousemove --window " & windows(windows.Length - 1) & " " & s & " click 1")
            ElseIf s.StartsWith("key ") Then
                ' With no window manager, a key reaches only a window that has the focus.
                Xdotool("search --onlyvisible --maxdepth 1 --name ""date_time.cfg Creator|timesetup|Warning"" windowfocus %@")
                Xdotool(s)
            Else
                Xdotool("type " & s)
            End If
            Threading.Thread.Sleep(500)
        Next

        If program.WaitForExit(15000) Then Return True
        program.Kill()
        program.WaitForExit()
        Return False
    End Function

    ''' <summary>
    ''' Runs xdotool with the arguments and returns what it printed.
    ''' </summary>
    Function Xdotool(ByVal arguments As String) As String
        Dim info As New ProcessStartInfo("xdotool", arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim tool As Process = Process.Start(info)
        Dim output As Threading.Tasks.Task(Of String) = tool.StandardOutput.ReadToEndAsync()
        If Not tool.WaitForExit(20000) Then tool.Kill()
        Return output.Result
    End Function
End Module
