' One test at a time: a key pressed for one program's message box must not reach another's window.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The README's start: the built program as a child process with a fresh HOME, with and without
''' the database imported by the regedit stand-in.
''' </summary>
Public Class StartTests
    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Function Run(file As String, args As String, home As String) As Process
        Dim info As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("HOME") = home
        Return Process.Start(info)
    End Function

    ''' <summary>
    ''' The ids of the visible windows whose name matches, waiting up to seconds for one.
    ''' </summary>
    Private Shared Function Windows(name As String, seconds As Integer) As String
        Dim search As Process = Run("timeout", seconds & " xdotool search --sync --onlyvisible --name " & name, Path.GetTempPath())
        Dim ids As String = search.StandardOutput.ReadToEnd()
        search.WaitForExit()
        Return ids.Trim()
    End Function

    Private Shared Function FreshHome() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Public Sub StartOpensTheWindowOnceTheDatabaseIsImported()
        Dim home As String = FreshHome()
        Dim database As String = Path.Combine(Bin, "..", "..", "..", "..", "src", "Database.reg")
        Run("mono", """" & Path.Combine(Bin, "Regedit.exe") & """ """ & database & """", home).WaitForExit()
        Dim program As Process = Run("mono", """" & Path.Combine(Bin, "PopulousGameValuesModule.exe") & """", home)
        Try
            Assert.NotEqual("", Windows("""^Game Values \(Draft\)$""", 60))
        Finally
            program.Kill()
            program.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub StartWithoutTheDatabaseShowsTheMessageAndEnds()
        Dim program As Process = Run("mono", """" & Path.Combine(Bin, "PopulousGameValuesModule.exe") & """", FreshHome())
        Try
            ' MsgBox is captioned with the program's name; its text is "Import Registery Database".
            Assert.NotEqual("", Windows("""^PopulousGameValuesModule$""", 60))
            Assert.Equal("", Windows("""^Game Values \(Draft\)$""", 1))
            Run("xdotool", "key Return", Path.GetTempPath()).WaitForExit()
            Assert.True(program.WaitForExit(20000))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
