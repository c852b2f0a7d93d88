Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Text
Imports TalneDexUpdater.TalneDexNet2Service
Imports System.IO



''' <summary>
''' Form that does its work in Load and closes itself. Every path ends in Close, either directly or
''' through ExecuteTalneDex.
''' </summary>
Public Class Updater
    ''' <summary>
    ''' Set only by CurrentTalneDexVersion, and used to name the backup in ReplaceTalneDexEXE. When
    ''' TalneDex.exe is missing, CurrentTalneDexVersion returns "0.0.0" without setting this field.
    ''' </summary>
    Private LocalVersion As String
    ''' <summary>
    ''' Set only as a side effect of TalneDexLocation. DownloadNewVersion relies on
    ''' CurrentTalneDexVersion having called TalneDexLocation first, which happens while the
    ''' DetermineSoftwareUpdate arguments are evaluated.
    ''' </summary>
    Private CurrentDir As String
    ''' <summary>
    ''' Arguments handed to TalneDex on launch: "/Updated" or "/UpdateFailed", with " /d" appended
    ''' when the updater got /d.
    ''' </summary>
    Private UpdateLog As String = ""
    ''' <summary>
    ''' The Auto charset picks the Unicode entry point on Windows NT. The length returned by the API
    ''' is ignored by the wrapper below.
    ''' </summary>
    Private Declare Auto Function GetShortPathName Lib "kernel32.dll" ( _
ByVal strLongPath As String, ByVal objStringBuilder As _
StringBuilder, ByVal intBufferSize As Integer) As Integer
    Private Declare Auto Function GetLongPathName Lib "kernel32.dll" ( _
ByVal strShortPath As String, ByVal objStringBuilder As _
StringBuilder, ByVal intBufferSize As Integer) As Integer

    ''' <summary>
    ''' Same-named public overload. Overload resolution sends the three-argument call to the
    ''' kernel32 declaration. The fixed 256-character buffer limits the path length this can return.
    ''' </summary>
    Public Function GetShortPathName(ByVal strPath As String) _
    As String
        Dim strShortPath As New StringBuilder(256)
        GetShortPathName(strPath, strShortPath, 256)
        Return strShortPath.ToString
    End Function

    ''' <summary>
    ''' Same pattern as GetShortPathName: a 256-character buffer, with the API's return value
    ''' ignored.
    ''' </summary>
    Public Function GetLongPathName(ByVal strPath As String) _
   As String
        Dim strLongPath As New StringBuilder(256)
        GetLongPathName(strPath, strLongPath, 256)
        Return strLongPath.ToString
    End Function

    ''' <summary>
    ''' Looks for processes named "TalneDex" and falls back to "TalneDex.svchost" only when none are
    ''' found, so if both kinds are running, only the first kind is killed.
    ''' </summary>
    Private Sub KillRunningInstances()
        Dim sagharproc As Process()
        Dim kp As Process
        Dim procname As String = "TalneDex"

        sagharproc = Process.GetProcessesByName(procname)
        If sagharproc.Length = 0 Then
            procname = "TalneDex.svchost"
            sagharproc = Process.GetProcessesByName(procname)
        End If

        If sagharproc.Length > 0 Then
            For Each kp In sagharproc
                Try
                    ' WaitForExit blocks until the process is gone. Any failure on one process is
                    ' swallowed so the loop still reaches the others.
                    kp.Kill()
                    kp.WaitForExit()
                Catch ex As Exception

                End Try

            Next
        End If
    End Sub


    ''' <summary>
    ''' "/uninstallTalneDex" kills TalneDex and closes. Otherwise the server is asked for an update,
    ''' it is installed, and TalneDex is relaunched unless an installer took over. Any exception
    ''' falls back to launching the current TalneDex.
    ''' </summary>
    Private Sub Updater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Contains compares whole arguments exactly and case-sensitively, so
            ' "/UninstallTalneDex" would not match.
            If My.Application.CommandLineArgs.Contains("/uninstallTalneDex") Then
                KillRunningInstances()
                Me.Close()
            Else
                Dim client As TalneDexNet2Service.TalneDexNet2ServiceSoapClient = New TalneDexNet2Service.TalneDexNet2ServiceSoapClient()
                Dim UpdatedVersion As String = ""
                Dim UpdatedLanguage As String = ""
                Dim UpdatedVersionURL As String = ""
                Dim ReleaseDate As DateTime = Now()
                Dim UpdateType As Integer = 0

                Try
                    ' CurrentTalneDexVersion is evaluated first. Besides supplying the version, it
                    ' sets CurrentDir and LocalVersion, which DownloadNewVersion needs.
                    If client.DetermineSoftwareUpdate(CurrentTalneDexVersion, "EN", UpdatedVersion, UpdatedLanguage, UpdatedVersionURL, ReleaseDate, UpdateType) Then
                        ' DownloadNewVersion returns False for an UpdateType outside 1 to 3, so
                        ' the current TalneDex runs in that case.
                        If DownloadNewVersion(UpdatedVersionURL, UpdateType, UpdatedVersion) Then
                            Select Case UpdateType
                                Case 1
                                    ExecuteTalneDex()
                                ' Types 2 and 3 started an installer without waiting for it, so
                                ' the form closes instead of launching TalneDex.
                                Case 2
                                    Me.Close()
                                Case 3
                                    Me.Close()

                                Case Else
                                    ExecuteTalneDex()

                            End Select
                        Else
                            'Execute current talnedex
                            ExecuteTalneDex()
                        End If


                    Else
                        'Execute current talnedex
                        ExecuteTalneDex()
                    End If
                Catch ex As Exception
                    ExecuteTalneDex()
                Finally
                    ' Abort tears the channel down at once and never throws for a faulted channel,
                    ' unlike Close.
                    client.Abort()
                End Try

            End If

        Catch ex As Exception
            ExecuteTalneDex()
        End Try
    End Sub


    Private Function CurrentTalneDexVersion() As String
        If Not File.Exists(TalneDexLocation) Then
            Return "0.0.0"
        End If
        Dim AssemblyMajorVersion As Integer
        Dim AssemblyMinorVersion As Integer
        Dim AssemblyBuildVersion As Integer
        Try
            Dim sagasm As System.Reflection.Assembly = System.Reflection.Assembly.LoadFile(TalneDexLocation)
            AssemblyMajorVersion = sagasm.GetName.Version.Major
            AssemblyMinorVersion = sagasm.GetName.Version.Minor
            AssemblyBuildVersion = sagasm.GetName.Version.Build
            sagasm = Nothing

        Catch ex As Exception
            Dim ass As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
            AssemblyMajorVersion = ass.GetName.Version.Major
            AssemblyMinorVersion = ass.GetName.Version.Minor
            AssemblyBuildVersion = ass.GetName.Version.Build
        End Try
        LocalVersion = AssemblyMajorVersion & "." & AssemblyMinorVersion & "." & AssemblyBuildVersion
        Return LocalVersion
    End Function

    ''' <summary>
    ''' The file is saved beside the updater as "&lt;last segment of
    ''' AvailableVersion&gt;.NewVersion"; for example, "2.1.5" gives "&lt;dir&gt;\2.1.5.NewVersion".
    ''' DownloadFile overwrites an existing file, and a download failure sets "/UpdateFailed".
    ''' </summary>
    Private Function DownloadNewVersion(UpdateURL As String, FileType As Integer, AvailableVersion As String) As Boolean
        Dim client As System.Net.WebClient = New System.Net.WebClient()
        Dim NewFile As String = CurrentDir & "\" & Path.GetFileName(AvailableVersion.Replace("\", "/")) & ".NewVersion"
        Try
            client.DownloadFile(UpdateURL, NewFile)
        Catch ex As Exception
            UpdateLog = "/UpdateFailed"
            Return False
        End Try

        ' FileType 1 replaces the executable, 2 runs an MSI, and 3 runs a setup EXE. Any other
        ' value leaves the Select and returns the Boolean default, False.
        Select Case FileType
            Case 1
                ''exe
                Return ReplaceTalneDexEXE(NewFile)

            Case 2
                ''PW
                Return ExecuteSetupPackage(NewFile)

            Case 3
                'Setup.exe
                Return ExecuteSetupEXE(NewFile)
        End Select
    End Function

    ''' <summary>
    ''' Moves any existing backup for LocalVersion aside, moves TalneDex.exe into Runtime as the
    ''' backup, then moves the download into place. If the last move fails, the catch puts the
    ''' backup back.
    ''' </summary>
    Private Function ReplaceTalneDexEXE(NewFile As String) As Boolean
        'Only replace current file and backup
        Try
            ' A failure here is swallowed. The later MoveTo into Runtime then throws, and the
            ' catch below takes over.
            If Not IO.Directory.Exists(CurrentDir & "\Runtime") Then
                IO.Directory.CreateDirectory(CurrentDir & "\Runtime")
            End If
        Catch ex As Exception

        End Try
        Dim fileToBackup As FileInfo
        Try
            fileToBackup = New FileInfo(CurrentDir & "\Runtime\" & "TalneDex_" & LocalVersion & ".exe")
            Try
                If fileToBackup.Exists Then
                    ' MoveTo throws when the target exists, so an older backup of the same version
                    ' gets a Ticks suffix, for example "TalneDex_2.1.5.exe.638...".
                    fileToBackup.MoveTo(CurrentDir & "\Runtime\" & "TalneDex_" & LocalVersion & ".exe." & Now().Ticks)
                End If
            Catch ex As Exception

            End Try

            fileToBackup = New FileInfo(TalneDexLocation)
            fileToBackup.MoveTo(CurrentDir & "\Runtime\" & "TalneDex_" & LocalVersion & ".exe")

            fileToBackup = New FileInfo(NewFile)
            fileToBackup.MoveTo(CurrentDir & "\" & "TalneDex.exe")

            UpdateLog = "/Updated"
            Return True
        Catch ex As Exception
            UpdateLog = "/UpdateFailed"
            ' Restores only when TalneDex.exe is gone but its backup exists, meaning the failure
            ' came after the backup move.
            If Not File.Exists(TalneDexLocation) AndAlso File.Exists(CurrentDir & "\Runtime\" & "TalneDex_" & LocalVersion & ".exe") Then
                File.Move(CurrentDir & "\Runtime\" & "TalneDex_" & LocalVersion & ".exe", TalneDexLocation)
            End If
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Renames the download to "&lt;name&gt;.msi", deleting any earlier file of that name, then
    ''' starts msiexec quietly without waiting. It returns True once the process starts.
    ''' </summary>
    Private Function ExecuteSetupPackage(NewFile As String) As Boolean
        Try
            Dim newFileInfo As IO.FileInfo
            newFileInfo = New FileInfo(NewFile)
            If newFileInfo.Exists Then
                If IO.File.Exists(newFileInfo.DirectoryName & "\" & newFileInfo.Name & ".msi") Then
                    Try
                        IO.File.Delete(newFileInfo.DirectoryName & "\" & newFileInfo.Name & ".msi")
                    Catch ex As Exception

                    End Try
                End If
                Try
                    ' FileInfo.MoveTo updates FullName to the new path, so the msiexec argument
                    ' below points at the .msi. If the rename failed, FullName keeps the old path.
                    newFileInfo.MoveTo(newFileInfo.DirectoryName & "\" & newFileInfo.Name & ".msi")

                Catch ex As Exception

                End Try

            End If

            Dim setuppro As Process = New Process()
            Dim prostinfo As ProcessStartInfo = New ProcessStartInfo
            ' The arguments are not quoted, so the short path keeps spaces in the folder name from
            ' splitting the argument.
            prostinfo.Arguments = " /package  " & GetShortPathName(newFileInfo.FullName) & "  /quiet"
            prostinfo.FileName = "msiexec.exe"
            setuppro.StartInfo = prostinfo
            setuppro.Start()

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Function ExecuteSetupEXE(NewFile As String) As Boolean
        Try
            ' File.Delete does not throw for a missing file, and File.Move throws if the target
            ' exists, so this clears the way for the rename.
            File.Delete(NewFile & ".exe")
            File.Move(NewFile, NewFile & ".exe")
            Process.Start(NewFile & ".exe", "/quite")
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns TalneDex.exe beside the updater executable and refreshes CurrentDir each time it is
    ''' called.
    ''' </summary>
    Private Function TalneDexLocation() As String
        CurrentDir = (New FileInfo(Application.ExecutablePath)).DirectoryName
        Return CurrentDir & "\" & "TalneDex.exe"
    End Function

    ''' <summary>
    ''' Launches TalneDex with UpdateLog as its arguments, for example "/Updated /d" after a
    ''' replacement when /d was given. The Finally closes the form even if the launch fails.
    ''' </summary>
    Private Sub ExecuteTalneDex()

        If My.Application.CommandLineArgs.Contains("/d") Then
            UpdateLog = UpdateLog & " /d"
        End If

        Try
            If UpdateLog.Trim <> "" Then
                Process.Start(TalneDexLocation, UpdateLog)
            Else
                Process.Start(TalneDexLocation)
            End If


        Catch ex As Exception

        Finally
            Me.Close()
        End Try

    End Sub

End Class
