''' <summary>
''' Opens the FluxY window as the program does, with correctMS.pl beside it (the build copies it) and
''' stubs/ on PATH so that Run and Help find cmd; and drives what a user does outside the window.
''' </summary>
Module Window

    Public ReadOnly Stubs As String = FindStubs()

    Private Function FindStubs() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "stubs", "correctMS.pl"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        folder = Path.Combine(folder, "stubs")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return folder
    End Function

    Public Function Open() As FluxY
        Dim form As New FluxY
        form.Show()
        Return form
    End Function

    Public Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Iterator Function Controls(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Controls(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>
    ''' Clicks a Browse button and answers Mono's own Open dialog with a file, or with Cancel where
    ''' file is Nothing. Returns the names that the dialog listed.
    ''' </summary>
    Public Function Pick(button As Button, file As String) As List(Of String)
        Dim listed As New List(Of String)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Open")
                If dialog Is Nothing Then Return
                timer.Stop()
                Dim all = Controls(dialog).ToList()
                listed.AddRange(all.OfType(Of ListView)().SelectMany(Function(v) v.Items.Cast(Of ListViewItem)()).Select(Function(i) i.Text))
                If file IsNot Nothing Then all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = If(file Is Nothing, "Cancel", "Open")).PerformClick()
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return listed
    End Function

    ''' <summary>Presses a key in the window as a user types it; True where the window refused it.</summary>
    Public Function Refuses(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    Public Function Output() As OutputMessages
        Return Application.OpenForms.OfType(Of OutputMessages)().Single()
    End Function

    ''' <summary>Presses the button and returns what the output window then shows, closing it.</summary>
    Public Function ShownAfter(button As Button) As String
        button.PerformClick()
        Dim shown = Output().RichTextBox1.Text
        Output().Close()
        Return shown
    End Function

    ''' <summary>
    ''' Starts the program that lies in one folder from another, as a user does, in a process of its
    ''' own; waits while it runs for the window of that name, does to it what the xdotool action says,
    ''' and tells whether the program then ended.
    ''' </summary>
    Public Function EndsAfter(programFolder As String, folder As String, name As String, action As String) As Boolean
        Dim program = Path.Combine(programFolder, "FluxY.exe")
        Using running = Process.Start(New ProcessStartInfo("mono", """" & program & """") With {.WorkingDirectory = folder, .UseShellExecute = False})
            Dim found = WaitForWindow(name)
            Threading.Thread.Sleep(1000)
            Assert.False(running.HasExited)
            Xdotool(String.Format(action, found))
            Dim ended = running.WaitForExit(30000)
            If Not ended Then running.Kill()
            Return ended
        End Using
    End Function

    Public Function Xdotool(arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return text.Trim()
        End Using
    End Function

    ''' <summary>Waits for an X window of that name and returns its id.</summary>
    Public Function WaitForWindow(name As String) As String
        For tries = 1 To 120
            Dim found = Xdotool("search --name """ & name & """")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(250)
        Next
        Throw New TimeoutException("No window named " & name)
    End Function

End Module
