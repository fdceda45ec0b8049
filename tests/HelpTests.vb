''' <summary>
''' Checks the Help and File menus. About is answered from a timer while it is modal, recording the
''' dialog's name and label before pressing OK. The other two tests start the built program under
''' mono as a separate process, with the stubs folder first on PATH and standard output redirected.
''' They then use xdotool to wait for the visible window titled exactly Image Splitter, focus it and
''' press the menu keys half a second apart. The homepage test reads the first printed line and
''' kills the process. The exit test waits thirty seconds and expects exit code zero.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub AboutNamesTheProgramAndClosesWithOk()
        Using form As ImageSplitter = StartForm()
            Dim shown As String = Nothing
            Answer(Sub(dialog)
                       shown = dialog.Name & ": " & dialog.Controls("LabelName").Text
                       Accept(dialog)
                   End Sub)
            form.MenuItemAbout.PerformClick()
            Assert.Equal("about: Image Splitter", shown)
        End Using
    End Sub

    <Fact>
    Public Sub HomepageStartsTheBrowserWithTheAddress()
        Using program As Process = Launch()
            Keys("alt+h", "i")
            Dim line As Threading.Tasks.Task(Of String) = program.StandardOutput.ReadLineAsync()
            Assert.True(line.Wait(30000))
            program.Kill()
            Assert.Equal("http://www.vendor.example/products/imagesplitter.php", line.Result)
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProcess()
        Using program As Process = Launch()
            Keys("alt+f", "x")
            Dim ended As Boolean = program.WaitForExit(30000)
            If Not ended Then program.Kill()
            Assert.True(ended)
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    ''' <summary>Starts the built program as the README does, with stubs/ on PATH.</summary>
    Private Function Launch() As Process
        Dim root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(root, "src", "bin", "Debug", "net48", "ImageSplitter.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("PATH") = IO.Path.Combine(root, "stubs") & IO.Path.PathSeparator & info.EnvironmentVariables("PATH")
        Return Process.Start(info)
    End Function

    ''' <summary>Waits for the main window, focuses it and presses the keys with xdotool.</summary>
    Private Sub Keys(ByVal ParamArray keys() As String)
        Using xdotool As Process = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name ""^Image Splitter$"" windowfocus sleep 1 key --delay 500 " & String.Join(" ", keys)) With {.UseShellExecute = False})
            xdotool.WaitForExit()
        End Using
    End Sub

End Class
