Public Class UpdaterTests

    <Fact>
    Public Sub UpdatesItsFolderFromThePackageUrlAndStartsTheUpdatedProgram()
        ' Arguments are name/text pairs; docs/guide.txt checks that subfolders inside the zip are
        ' recreated.
        Dim sFolder As String = RunUpdate(MakeZip("readme.txt", "new readme", "docs/guide.txt", "new guide"))
        Try
            Assert.Equal("new readme", File.ReadAllText(Path.Combine(sFolder, "app", "readme.txt")))
            Assert.Equal("new guide", File.ReadAllText(Path.Combine(sFolder, "app", "docs", "guide.txt")))
            ' The program runs as its own process, so its file may appear only after RunUpdate
            ' returns; WaitFor polls for about 10 seconds.
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(sFolder, "app", "stand-in-started.txt"))), "the updated program was not started")
        Finally
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AnEntryThatLeavesTheUnpackFolderIsNotWritten()
        ' From app\, "../outside.txt" would land in the test folder itself, beside app\.
        Dim sFolder As String = RunUpdate(MakeZip("../outside.txt", "escaped", "inside.txt", "kept"))
        Try
            ' The search covers every subfolder, including tmp\, so the file may not appear
            ' anywhere.
            Assert.Empty(Directory.GetFiles(sFolder, "outside.txt", SearchOption.AllDirectories))
            Assert.Equal("kept", File.ReadAllText(Path.Combine(sFolder, "app", "inside.txt")))
        Finally
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeReplacedStopsTheUpdateBeforeTheProgramIsStarted()
        ' readme.txt is created in app\ and made immutable, and the zip carries the same name, so
        ' replacing it must fail.
        Dim sFolder As String = RunUpdate(MakeZip("readme.txt", "new readme"), "readme.txt")
        Try
            Assert.False(File.Exists(Path.Combine(sFolder, "app", "stand-in-started.txt")), "the half-updated program was started")
        Finally
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    ' Copies the built updater and the stand-in into a new folder's app\, serves the zip from
    ' 127.0.0.1 and runs the updater under Mono from app\ until it exits by itself; its temporary
    ' files go to the folder's tmp\. Returns the folder. A sLocked file is put in app\ first and made
    ' immutable; then each message box is answered, and an updater still open after that is closed.
    Private Function RunUpdate(ByVal aZip As Byte(), Optional ByVal sLocked As String = Nothing) As String
        Dim sTestBin As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        ' sTestBin ends in bin\<configuration>\<target>, so its parent's name is the
        ' configuration, such as Debug.
        Dim sConfiguration As String = Path.GetFileName(Path.GetDirectoryName(sTestBin))
        ' Five levels up from .../tests/UpdaterTests/bin/Debug/<target> is the solution root.
        Dim sRoot As String = Path.GetFullPath(Path.Combine(sTestBin, "..", "..", "..", "..", ".."))
        ' A new GUID gives each run its own folder.
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "updater-test-" & Guid.NewGuid().ToString("N"))
        Dim sApp As String = Path.Combine(sFolder, "app")
        Directory.CreateDirectory(Path.Combine(sFolder, "tmp"))
        Directory.CreateDirectory(sApp)
        ' Every file in the updater's output is copied, so its dependencies sit beside it.
        For Each sFile As String In Directory.GetFiles(Path.Combine(sRoot, "WindowsApplication1", "bin", sConfiguration, "net48"))
            File.Copy(sFile, Path.Combine(sApp, Path.GetFileName(sFile)))
        Next
        File.Copy(Path.Combine(sRoot, "stubs", "Soldavik", "bin", sConfiguration, "net48", "Soldavik.exe"), Path.Combine(sApp, "Soldavik.exe"))
        If sLocked IsNot Nothing Then
            File.WriteAllText(Path.Combine(sApp, sLocked), "old")
            RunTool("chattr", "+i " & Path.Combine(sApp, sLocked))
        End If

        Dim iPort As Integer = FreePort()
        Dim oListener As New HttpListener()
        oListener.Prefixes.Add("http://127.0.0.1:" & iPort & "/")
        oListener.Start()
        ' As a background thread it cannot keep the test process alive.
        Dim oServer As New Threading.Thread(Sub() Serve(oListener, aZip))
        oServer.IsBackground = True
        oServer.Start()
        Try
            ' Serve ignores the request path and answers every request with the same zip.
            Dim oStart As New ProcessStartInfo("mono", "WindowsApplication1.exe http://127.0.0.1:" & iPort & "/update.zip")
            oStart.UseShellExecute = False
            oStart.WorkingDirectory = sApp
            ' MONO_IOMAP=all lets Mono resolve Windows-style paths and case-insensitive names.
            oStart.EnvironmentVariables("MONO_IOMAP") = "all"
            ' Mono takes Path.GetTempPath from TMPDIR, so temporary files land in tmp\ and are
            ' deleted with the folder.
            oStart.EnvironmentVariables("TMPDIR") = Path.Combine(sFolder, "tmp")
            Using oUpdater As Process = Process.Start(oStart)
                If sLocked IsNot Nothing Then
                    ' The loop waits up to 15 one-second rounds, pressing Return after each round
                    ' in which the updater is still running.
                    For i As Integer = 1 To 15
                        If oUpdater.WaitForExit(1000) Then Exit For
                        RunTool("xdotool", "key Return")
                    Next
                    If Not oUpdater.HasExited Then oUpdater.Kill()
                ElseIf Not oUpdater.WaitForExit(60000) Then
                    oUpdater.Kill()
                    Assert.Fail("the updater did not exit by itself")
                End If
            End Using
        Finally
            ' Stopping the listener makes the blocked GetContext throw, which ends Serve.
            oListener.Stop()
            ' The immutable flag is cleared so Directory.Delete in the test can remove the file.
            If sLocked IsNot Nothing Then RunTool("chattr", "-i " & Path.Combine(sApp, sLocked))
        End Try
        Return sFolder
    End Function

    Private Shared Sub RunTool(ByVal sFile As String, ByVal sArguments As String)
        ' The tool's exit code is not checked.
        Process.Start(New ProcessStartInfo(sFile, sArguments) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Private Shared Sub Serve(ByVal oListener As HttpListener, ByVal aZip As Byte())
        Try
            Do
                Dim oContext As HttpListenerContext = oListener.GetContext()
                oContext.Response.ContentType = "application/zip"
                oContext.Response.ContentLength64 = aZip.Length
                ' Every response carries the same fixed Last-Modified value.
                oContext.Response.AddHeader("Last-Modified", New DateTime(2026, 1, 2).ToString("R"))
                oContext.Response.OutputStream.Write(aZip, 0, aZip.Length)
                oContext.Response.Close()
            Loop
        Catch ex As HttpListenerException
            'stopped
        Catch ex As ObjectDisposedException
            'stopped
        End Try
    End Sub

    Private Shared Function MakeZip(ByVal ParamArray aNamesAndTexts As String()) As Byte()
        Using oBuffer As New MemoryStream()
            ' leaveOpen is True so that the buffer can still be read after the archive is
            ' disposed, which writes its central directory.
            Using oZip As New ZipArchive(oBuffer, ZipArchiveMode.Create, True)
                ' Names sit at even indexes and their texts at the following index, so the
                ' arguments must come in pairs.
                For i As Integer = 0 To aNamesAndTexts.Length - 1 Step 2
                    Using oWriter As New StreamWriter(oZip.CreateEntry(aNamesAndTexts(i)).Open())
                        oWriter.Write(aNamesAndTexts(i + 1))
                    End Using
                Next
            End Using
            Return oBuffer.ToArray()
        End Using
    End Function

    Private Shared Function FreePort() As Integer
        ' Port 0 asks the OS for any free port; the probe is stopped before the port is returned.
        Dim oProbe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        oProbe.Start()
        Dim iPort As Integer = CType(oProbe.LocalEndpoint, IPEndPoint).Port
        oProbe.Stop()
        Return iPort
    End Function

    Private Shared Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim oClock As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse oClock.ElapsedMilliseconds > 10000
            Threading.Thread.Sleep(100)
        Loop
        ' done is evaluated once more, so a condition that becomes true right at the deadline
        ' still counts.
        Return done()
    End Function

End Class
