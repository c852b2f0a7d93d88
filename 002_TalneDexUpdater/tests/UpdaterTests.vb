Imports System.Reflection

''' <summary>
''' xUnit makes a new instance for each test, so each test gets its own temporary folder and
''' StubService, and Dispose removes both.
''' </summary>
Public Class UpdaterTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "TalneDexUpdater-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Exe As String = Path.Combine(Folder, "TalneDex.exe")
    Private ReadOnly Stub As New StubService
    Private ReadOnly Version As String

    ' Lays the updater out as it is installed, beside TalneDex.exe, and points it at the test's stand-in.
    Public Sub New()
        Directory.CreateDirectory(Folder)
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        ' Copies the System.* libraries and every TalneDex*.exe file together with its .config,
        ' including the TalneDexUpdater.exe.config edited next.
        For Each Name As String In Directory.GetFiles(Built).Select(Function(f) Path.GetFileName(f)).Where(Function(f) f.StartsWith("System.") OrElse f Like "TalneDex*.exe*")
            File.Copy(Path.Combine(Built, Name), Path.Combine(Folder, Name))
        Next
        Dim Config As String = Path.Combine(Folder, "TalneDexUpdater.exe.config")
        ' Moves the updater's service address from port 8731 to 8733, where each test starts its
        ' StubService.
        File.WriteAllText(Config, File.ReadAllText(Config).Replace("localhost:8731", "localhost:8733"))
        Dim Assembly As Version = AssemblyName.GetAssemblyName(Exe).Version
        Version = Assembly.Major & "." & Assembly.Minor & "." & Assembly.Build
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Stub.Stop()
        Directory.Delete(Folder, True)
    End Sub

    Private Sub RunUpdater(ByVal ParamArray Args As String())
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(Folder, "TalneDexUpdater.exe") & """ " & String.Join(" ", Args)) With {.UseShellExecute = False}
        ' MONO_IOMAP=all makes Mono map Windows-style paths and letter case onto this file system.
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Info.EnvironmentVariables("MONO_PATH") = Folder 'as the README's start does, so the TalneDex it starts finds its DLLs
        Using Updater As Process = Process.Start(Info)
            ' Fails the test if the updater has not exited within 60 seconds.
            Assert.True(Updater.WaitForExit(60000), "the updater did not close")
        End Using
    End Sub

    ' The arguments of the TalneDex.exe (or other Program) of this folder that was started, which is then ended; Nothing when none runs.
    Private Function StartedTalneDex(Optional ByVal Seconds As Integer = 20, Optional ByVal Program As String = "TalneDex.exe") As String
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do
            ' Each numeric directory under /proc stands for one running process.
            For Each Proc As String In Directory.GetDirectories("/proc").Where(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit))
                Dim Command As String()
                Try
                    ' cmdline holds the arguments separated by NUL characters; a process that ends
                    ' between the listing and the read throws here and is skipped.
                    Command = File.ReadAllText(Proc & "/cmdline").Split(ChrW(0))
                Catch ex As IOException
                    Continue For
                End Try
                ' The program is found by index because under mono its path is an argument rather
                ' than the first entry; only paths inside this test's folder count.
                Dim At As Integer = Array.FindIndex(Command, Function(a) a.StartsWith(Folder) AndAlso a.EndsWith(Program))
                If At >= 0 Then
                    Process.GetProcessById(CInt(Path.GetFileName(Proc))).Kill()
                    ' Kills the process so it does not outlive the test, then returns the
                    ' arguments after the program path; Trim drops the space left by the trailing
                    ' NUL.
                    Return String.Join(" ", Command.Skip(At + 1)).Trim()
                End If
            Next
            Threading.Thread.Sleep(200)
        Loop While Now < Until
        ' Returns Nothing when no match appears within Seconds; the tests use a 3-second wait this
        ' way to show that nothing was started.
        Return Nothing
    End Function

    <Fact>
    Public Sub NoNewerVersionStartsTheTalneDexBesideIt()
        ' Started with only a port, so the service offers no version.
        Stub.Start("8733")
        RunUpdater("/d")
        Stub.WaitFor("DetermineSoftwareUpdate " & Version & ": no update offered")
        ' The updater passes its own /d argument on to TalneDex.
        Assert.Equal("/d", StartedTalneDex())
    End Sub

    <Fact>
    Public Sub UpdateByANewExeKeepsTheOldOneAndStartsTheNew()
        Dim Old As Byte() = File.ReadAllBytes(Exe)
        Dim Offered As String = Path.Combine(Folder, "offered", "TalneDex-9.9.9.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(Offered))
        ' The offered file is the old exe followed by the ASCII bytes of 9.9.9, so the replaced
        ' exe can be told apart from the old one.
        File.WriteAllBytes(Offered, Old.Concat(Text.Encoding.ASCII.GetBytes("9.9.9")).ToArray())
        Dim Backup As String = Path.Combine(Folder, "Runtime", "TalneDex_" & Version & ".exe")
        Directory.CreateDirectory(Path.GetDirectoryName(Backup))
        ' A backup with this name already exists, so the test can check that it is moved aside
        ' rather than overwritten.
        File.WriteAllText(Backup, "earlier backup")
        ' The arguments are the port, the offered version, update type 1 and the file served for
        ' download.
        Stub.Start("8733", "9.9.9", "1", Offered)
        RunUpdater()
        Stub.WaitFor("update offered: version 9.9.9, type 1")
        Assert.Equal("/Updated", StartedTalneDex())
        Assert.Equal(File.ReadAllBytes(Offered), File.ReadAllBytes(Exe))
        Assert.Equal(Old, File.ReadAllBytes(Backup))
        ' The earlier backup must survive under a name that adds a suffix after a dot to the
        ' backup path.
        Assert.Equal("earlier backup", File.ReadAllText(Directory.GetFiles(Path.GetDirectoryName(Backup)).Single(Function(f) f.StartsWith(Backup & "."))))
    End Sub

    <Fact>
    Public Sub UpdateByASetupExeRunsItQuietlyInsteadOfTalneDex()
        Dim Offered As String = Path.Combine(Folder, "offered", "Setup.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(Offered))
        ' The offered setup is a copy of TalneDex.exe, so the process it starts can be found and
        ' its arguments read.
        File.Copy(Exe, Offered)
        Stub.Start("8733", "9.9.9", "3", Offered)
        RunUpdater()
        Stub.WaitFor("GET Setup.exe: served")
        ' With type 3, the download runs as 9.9.9.NewVersion.exe in this folder with /quite, and
        ' TalneDex.exe itself must not start within the next 3 seconds.
        Assert.Equal("/quite", StartedTalneDex(20, "9.9.9.NewVersion.exe"))
        Assert.Null(StartedTalneDex(3))
    End Sub

    <Fact>
    Public Sub FailedDownloadStartsTheOldTalneDex()
        Dim Old As Byte() = File.ReadAllBytes(Exe)
        ' The offered file does not exist, so the download request gets a 404.
        Stub.Start("8733", "9.9.9", "1", Path.Combine(Folder, "missing.exe"))
        RunUpdater()
        Stub.WaitFor("GET missing.exe: not found")
        Assert.Equal("/UpdateFailed", StartedTalneDex())
        Assert.Equal(Old, File.ReadAllBytes(Exe))
    End Sub

    <Fact>
    Public Sub UninstallEndsRunningTalneDexAndStartsNothing()
        Dim Name As String = Path.Combine(Folder, "TalneDex")
        ' /bin/sleep copied under the name TalneDex gives a running native process with that name
        ' for the updater to end.
        File.Copy("/bin/sleep", Name)
        Using Running As Process = Process.Start(New ProcessStartInfo(Name, "60") With {.UseShellExecute = False})
            RunUpdater("/uninstallTalneDex")
            Assert.True(Running.WaitForExit(5000), "TalneDex still runs")
        End Using
        Assert.Null(StartedTalneDex(3))
    End Sub
End Class
