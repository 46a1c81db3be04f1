Imports System.Net
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Imports ICSharpCode.SharpZipLib.Zip

Public Class frmLiveUpdate

    ''' <summary>
    ''' Entry point: it runs the form on a single-threaded apartment thread, and the form's first
    ''' Paint starts the update on its own.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        Application.Run(New frmLiveUpdate())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' The web client, its response stream and the local file stream are kept as fields because the
    ''' download runs as a chain of asynchronous reads; Download opens them, and AsynDownload closes
    ''' them when the data ends or an error occurs.
    ''' </summary>
    Private _oWebClient As WebClient
    Private _oStream As Stream
    Private _oFile As FileStream
    ''' <summary>
    ''' An upper bound of 8191 gives 8192 bytes. Every BeginRead fills this one shared buffer, so
    ''' only one read may be pending at a time.
    ''' </summary>
    Private _DataBuffer(8191) As Byte
    Private _iTotalBytes As Integer
    ''' <summary>
    ''' Size of the download in bytes, taken from the response headers. The download progress bar
    ''' works in kilobytes derived from this value, while Unzip uses it in raw bytes.
    ''' </summary>
    Private _iContentLength As Long
    Private Const sRegKey As String = "SOFTWARE\My App"
    Private _dLastMod As DateTime
    Private _sEncryptedFile As String
    Private _sDownloadUrl As String
    Private _dLastUpdateDate As Date
    Private _sInstallPath As String
    Private _sPassword As String
    Private _sEncrypted As String
    ''' <summary>
    ''' Lets the Paint handler start the update only once, although Paint fires on every redraw.
    ''' </summary>
    Private FirstPaint As Boolean = True

    Private Sub frmLiveUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' The URL comes from the first command-line argument, because index 0 is the program itself.
    ''' With no argument, the index throws, the Catch leaves the URL empty, and the handler returns.
    ''' </summary>
    Private Sub btnCheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckUpdate.Click
        _sDownloadUrl = ""
        Try
            _sDownloadUrl = Environment.GetCommandLineArgs(1)
        Catch
            'No Arguments
        End Try
        If _sDownloadUrl = "" Then Exit Sub

        Dim oRequest As HttpWebRequest
        Dim oResponse As HttpWebResponse

        Try
            'Get response to check for last modification date
            oRequest = DirectCast(WebRequest.Create(_sDownloadUrl), HttpWebRequest)
            ' Only the response headers are needed here. ContentLength and LastModified stay
            ' readable on the response object after Close.
            oResponse = DirectCast(oRequest.GetResponse, HttpWebResponse)
            oResponse.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        'Get Content length
        _iContentLength = oResponse.ContentLength
        ' The maximum is in kilobytes so it fits the Integer progress bar. For example, 3,500,000
        ' bytes \ 1024 gives 3417.
        ProgressBar1.Maximum = _iContentLength \ 1024
        _dLastMod = oResponse.LastModified

        ' The server's Last-Modified time is compared with the date last recorded for an update.
        ' An exact match means no new update.
        If _dLastMod = _dLastUpdateDate Then
            MsgBox("No new update is available at this time.")
        Else
            MsgBox("New update is available: " & _dLastMod)
        End If
        btnInstall.Enabled = True
    End Sub

    Private Sub btnInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        ' Disabling the button stops a second download from writing into the same fields while the
        ' first one is still running.
        btnInstall.Enabled = False
        _iTotalBytes = 0
        Label1.Text = "Downloading..."
        ' GetTempFileName creates an empty file. Download then reopens it with FileMode.Create and
        ' overwrites it.
        _sEncryptedFile = Path.GetTempFileName
        Download(_sDownloadUrl, _sEncryptedFile)
    End Sub

    ''' <summary>
    ''' This is invoked on the UI thread by AsynDownload once the download ends. It unzips the file
    ''' into a fresh temp folder, copies the contents beside the running executable, removes the
    ''' temporaries, then launches the program and exits.
    ''' </summary>
    Public Sub ContinueInstall()

        Dim sFilePath As String
        _sEncrypted = "0"
        ' The flag is set to "0" just above, so the downloaded file is unzipped directly and this
        ' decrypt branch is not taken.
        If _sEncrypted = "0" Then               'file not encrypted
            sFilePath = _sEncryptedFile         'copy source
        Else                                    ' else
            sFilePath = Path.GetTempFileName    'create a new temp file
            Label1.Text = "Decrypting..."
            Application.DoEvents()
            DecryptFile(_sPassword, _sEncryptedFile, sFilePath)     'decrypt source
        End If

        Dim sTempFolder As String   'temporary sub-folder
        sTempFolder = Path.GetTempFileName
        ' The folder name comes from a new temp file name with its last four characters, ".tmp",
        ' removed. For example, ...\tmp1A2B.tmp becomes ...\tmp1A2B.
        sTempFolder = sTempFolder.Substring(0, sTempFolder.Length - 4)

        ' Any folder already at that name is deleted first, so the unzip starts from an empty
        ' folder.
        If Directory.Exists(sTempFolder) Then
            Directory.Delete(sTempFolder, True)     'delete temp dir, if any
            Directory.CreateDirectory(sTempFolder)  'create temp dir.
        Else
            Directory.CreateDirectory(sTempFolder)  'create temp dir.
        End If

        Label1.Text = "Decompressing files..."
        Unzip(sFilePath, sTempFolder)       'uncompress decrypted file to temp path in temp directory.

        ' The files are installed into the folder of the running executable.
        _sInstallPath = Application.StartupPath

        Try
            ' Temporaries are deleted only after MoveFiles succeeds. If MoveFiles rethrows, the
            ' Catch shows the error and returns before cleanup, and the program is not launched.
            MoveFiles(sTempFolder, _sInstallPath)   'move files to install directory
            Label1.Text = "Deleteing temporary files..."
            Application.DoEvents()
            'delete temps
            If Directory.Exists(sTempFolder) Then
                Directory.Delete(sTempFolder, True)
            End If
            If File.Exists(sFilePath) Then
                File.Delete(sFilePath)
            End If
            If File.Exists(_sEncryptedFile) Then
                File.Delete(_sEncryptedFile)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ProgressBar1.Value = ProgressBar1.Maximum
        Label1.Text = "Update is complete!"

        ' The executable is resolved against the current working directory. The updater then
        ' exits.
        Process.Start("Soldavik.exe")
        Application.Exit()

    End Sub

    Private Sub ReadRegistry()
        'Open Registry String
        Dim oKey As RegistryKey

        'Open registry key in machine key.
        oKey = Registry.LocalMachine.OpenSubKey(sRegKey, False)


        'if not empty key
        If oKey IsNot Nothing Then
            _sDownloadUrl = CStr(oKey.GetValue("DownloadUrl"))
            ' Defaults apply when a value is absent: the current time for the last update date,
            ' and 1 for the encryption flag.
            _dLastUpdateDate = CDate(oKey.GetValue("LastUpdateDate", Now))
            _sInstallPath = CStr(oKey.GetValue("InstallPath"))
            _sPassword = CStr(oKey.GetValue("Password"))
            _sEncrypted = CStr(oKey.GetValue("Encrypted", 1))

            'close key
            oKey.Close()
        Else
            MsgBox("Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\My App.", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub WriteRegistry()
        'Open Registry String
        Dim oKey As RegistryKey

        'Open registry key in machine key.
        oKey = Registry.LocalMachine.OpenSubKey(sRegKey, True)


        'if not empty key
        If oKey IsNot Nothing Then
            ' The date is stored as a string; ReadRegistry parses it back with CDate.
            oKey.SetValue("LastUpdateDate", _dLastMod.ToString)
            oKey.SetValue("ContentLength", _iContentLength)
            'close key
            oKey.Close()
        Else
            MsgBox("Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\My App.", MsgBoxStyle.Critical)
        End If

    End Sub



    Private Sub Unzip(ByVal sFilePath As String, ByVal sInstallPath As String)
        If sFilePath = "" Then Exit Sub

        ' The maximum here is the downloaded size in bytes, while progress is advanced by
        ' uncompressed file sizes.
        ProgressBar1.Maximum = _iContentLength

        Dim oZipEntry As ZipEntry
        Dim oZipFile As ICSharpCode.SharpZipLib.Zip.ZipFile = New ICSharpCode.SharpZipLib.Zip.ZipFile(sFilePath)

        Try
            For Each oZipEntry In oZipFile

                If oZipEntry.IsDirectory Then
                    ' if there is a directory we do not need it.
                Else
                    'for files we need to.
                    Dim oStream As System.IO.Stream
                    Dim sTempFilePath As String

                    oStream = oZipFile.GetInputStream(oZipEntry)
                    ' Zip entry names use "/" separators. They are turned into "\" and appended to
                    ' the target folder.
                    sTempFilePath = sInstallPath + "\" + oZipEntry.Name.ToString().Replace("/", "\")

                    ' Entries whose resolved path falls outside the target folder, such as names
                    ' containing "..", are skipped without being written. Their streams are still
                    ' closed below.
                    If IsInsideFolder(sTempFilePath, sInstallPath) Then
                        MakeFolders(oZipEntry.Name, sInstallPath)
                        Dim lFileSize As Long = MakeFile(oStream, sTempFilePath)

                        ' The bar is advanced only while the result stays below the maximum, since
                        ' setting Value above Maximum would throw.
                        If _iContentLength > ProgressBar1.Value + lFileSize Then
                            ProgressBar1.Value += lFileSize
                        End If
                    End If

                    oStream.Close()
                    Application.DoEvents()
                End If
            Next
        Finally
            ' The zip file is closed even if extracting an entry throws.
            oZipFile.Close()
        End Try
        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Returns True only when the full path lies strictly under the folder. Any path that
    ''' GetFullPath cannot resolve gives False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal sPath As String, ByVal sFolder As String) As Boolean
        Dim sBase As String
        Dim sFull As String
        Try
            sBase = Path.GetFullPath(sFolder)
            sFull = Path.GetFullPath(sPath)
        Catch
            Return False
        End Try
        ' A trailing separator is added so that a sibling with a longer name does not pass the
        ' prefix test. For example, base C:\T\app becomes C:\T\app\, so C:\T\app2\x.dll fails.
        If Not sBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            sBase &= Path.DirectorySeparatorChar.ToString()
        End If
        ' Requiring a longer path excludes the folder itself. The comparison ignores case, as
        ' Windows paths do. For example, C:\T\app\..\evil.dll resolves to C:\T\evil.dll and fails
        ' the prefix test.
        Return sFull.Length > sBase.Length AndAlso String.Compare(sFull, 0, sBase, 0, sBase.Length, True) = 0
    End Function

    ''' <summary>
    ''' Creates every parent folder named in a zip entry path under the target folder. A name with
    ''' no "/" needs no folder.
    ''' </summary>
    Private Sub MakeFolders(ByVal sFilePath As String, ByVal sFolderPath As String)
        Dim iPoint As Integer
        Dim sDirectory, sNewFolder As String

        iPoint = sFilePath.IndexOf("/")

        If iPoint = -1 Then Exit Sub

        ' Each pass takes the prefix up to the current "/". For example, "a/b/c.txt" creates "a"
        ' and then "a\b"; the last segment is the file name and is not created.
        Do While iPoint <> -1
            sDirectory = sFilePath.Substring(0, iPoint)

            iPoint = sFilePath.IndexOf("/", iPoint + 1)

            sNewFolder = sFolderPath & "\" & sDirectory.Replace("/", "\")

            If Not IO.Directory.Exists(sNewFolder) Then
                IO.Directory.CreateDirectory(sNewFolder)
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Copies the entry stream to the file in 2048-byte reads until Read returns 0 or less. It
    ''' returns the number of bytes written, which Unzip uses for progress.
    ''' </summary>
    Private Function MakeFile(ByRef oStream As Stream, ByVal sTempFilePath As String) As Long

        Dim oFile As FileStream
        Dim iReadSize As Integer
        Dim iCurrentSize As Integer
        Dim lFileSize As Long

        oFile = File.OpenWrite(sTempFilePath)

        iReadSize = 2048

        ' An upper bound of 2048 gives 2049 elements, but each read asks for at most 2048 bytes.
        Dim DataBuffer1(2048) As Byte

        Try
            Do
                iCurrentSize = oStream.Read(DataBuffer1, 0, iReadSize)

                If iCurrentSize <= 0 Then Exit Do

                oFile.Write(DataBuffer1, 0, iCurrentSize)
                lFileSize += iCurrentSize
            Loop
        Finally
            oFile.Close()
        End Try

        Return lFileSize

    End Function

    Private Sub Download(ByVal sUrl As String, ByVal sFilePath As String)

        _oWebClient = New WebClient
        ' OpenRead blocks until the server responds. Only the body transfer after it is
        ' asynchronous.
        _oStream = _oWebClient.OpenRead(sUrl)
        _oFile = New FileStream(sFilePath, FileMode.Create)
        ' The callback runs on a thread-pool thread. Each callback starts the next read itself, so
        ' the chain continues until EndRead returns 0.
        _oStream.BeginRead(_DataBuffer, 0, _DataBuffer.Length, AddressOf AsynDownload, Nothing)

    End Sub

    ''' <summary>
    ''' Writes each received chunk to the file and reports the running total to the UI thread. When
    ''' the stream ends, it closes everything and hands over to ContinueInstall through Invoke.
    ''' </summary>
    Private Sub AsynDownload(ByVal ar As IAsyncResult)
        Try
            Dim iBytes As Integer

            iBytes = _oStream.EndRead(ar)

            'If down loading is completed iByte are 0
            ' and we must close the stream and file.

            If iBytes < 1 Then
                _oStream.Close()
                _oFile.Close()
                _oWebClient.Dispose()

                'reset ProgressBar1.Value to begin from 0
                Me.Invoke(New MethodInvoker(Sub() ProgressBar1.Value = 0))

                'continue bu uncompressing the file, at the UI thread
                Me.Invoke(New MethodInvoker(AddressOf ContinueInstall))
                ' Returning here without calling BeginRead again ends the read chain.
                Exit Sub
            End If

            'Count all readed bytes
            _iTotalBytes += iBytes

            'Write all readed bytes to destination file stream
            _oFile.Write(_DataBuffer, 0, iBytes)

            'execute further avalbytes at ProgressBar1.UI thread
            Me.Invoke(New BarInvoker(AddressOf DisplayBar), New Object() {_iTotalBytes})

            'Begin next read
            _oStream.BeginRead(_DataBuffer, 0, _DataBuffer.Length, AddressOf AsynDownload, Nothing)
        Catch ex As Exception
            ' On any failure the streams are closed and no further read is issued, so the download
            ' stops. The message box is shown from the background thread.
            _oStream.Close()
            _oFile.Close()
            _oWebClient.Dispose()
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Invoke needs a delegate whose signature matches DisplayBar in order to pass the byte count
    ''' from the download thread.
    ''' </summary>
    Private Delegate Sub BarInvoker(ByVal byteCount As Integer)
    Private Sub DisplayBar(ByVal byteCount As Integer)
        ' The byte count is converted to kilobytes to match the maximum set before the download.
        ' The value is set only while it stays below the maximum. For example, with a maximum of
        ' 3417, 3,499,000 bytes sets 3416, and 3,500,000 bytes is skipped.
        If ProgressBar1.Maximum > byteCount \ 1024 Then
            ProgressBar1.Value = byteCount \ 1024
        End If
    End Sub

    Private Sub DecryptFile(ByVal sPassword As String, ByVal sOldFilePath As String, ByVal sNewFilePath As String)
        Try
            Dim aBytes As Byte()
            Dim uEncode As Text.UnicodeEncoding
            Dim oCrypto As System.Security.Cryptography.CryptoStream
            Dim oWriter As FileStream
            Dim oReader As FileStream
            Dim oCryptic As System.Security.Cryptography.RijndaelManaged
            Dim iCount As Integer

            uEncode = New UnicodeEncoding                                                           'set unicode encoder
            ' Padding to eight characters under UTF-16 gives at least 16 bytes. The same bytes
            ' serve as both the key and the IV of the decryptor.
            aBytes = uEncode.GetBytes(sPassword.PadRight(8, "*"c))                                  'convert unicode password to bytes
            oReader = New FileStream(sOldFilePath, FileMode.Open)                           'create encrypted file input stream
            oWriter = New FileStream(sNewFilePath, FileMode.Create)                         'create decrypted file output stream
            oCryptic = New System.Security.Cryptography.RijndaelManaged()                           'Create Rijndael Algorithm Class

            'Create Crypto Stream that transforms a stream using the decryption
            oCrypto = New System.Security.Cryptography.CryptoStream(oReader, _
                        oCryptic.CreateDecryptor(aBytes, aBytes), _
                        System.Security.Cryptography.CryptoStreamMode.Read)

            ' Decrypted bytes are copied one at a time until ReadByte returns -1.
            iCount = oCrypto.ReadByte()
            While (iCount <> -1)
                oWriter.WriteByte(CType(iCount, Byte))
                iCount = oCrypto.ReadByte()
            End While

            oWriter.Close()
            oCrypto.Close()
            oReader.Close()

        Catch ex As Exception
            ' Errors are shown here and not rethrown, so the caller continues with whatever was
            ' written.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the top-level files over existing ones, then moves each subfolder into place. The
    ''' progress bar is reset for each phase.
    ''' </summary>
    Private Sub MoveFiles(ByVal sSourcePath As String, ByVal sDestinationPath As String)
        If Not Directory.Exists(sDestinationPath) Then
            'check for path existence
            Directory.CreateDirectory(sDestinationPath)
        End If

        Label1.Text = "Copying files..."
        Application.DoEvents()
        Dim sList_Of_Files() As String

        'copy all files to the application directory
        sList_Of_Files = Directory.GetFiles(sSourcePath)
        ProgressBar1.Maximum = sList_Of_Files.Length
        Try
            For i As Integer = 0 To sList_Of_Files.Length - 1
                File.Copy(sList_Of_Files(i), sDestinationPath & "\" & Path.GetFileName(sList_Of_Files(i)), True)
                ProgressBar1.Value = i
            Next
        Catch ex As Exception
            ' A right-to-left message box is shown, and the exception is rethrown so that
            ' ContinueInstall stops before cleanup.
            MsgBox(vbCr & " .کاربر گرامی جهت بروزرسانی نرم افزار دسترسی شما باید از نوع مدیر سیستم باشد   " & vbCr & vbCr & "  .لطفا با مدیر سیستم تماس حاصل فرمایید    " & vbCr & vbCr & " .با تشکر    " & vbCr, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRight, "کتابخانه الکترونیکی بهــاور")
            Throw
        End Try

        'copy all directories
        Label1.Text = "Copying folders..."
        Application.DoEvents()
        sList_Of_Files = Directory.GetDirectories(sSourcePath)
        ProgressBar1.Maximum = sList_Of_Files.Length
        Dim iCount As Integer
        Dim sTempPath As String

        For iCount = 0 To sList_Of_Files.Length - 1
            ' The subfolder path after the source prefix is kept with its leading "\". For
            ' example, C:\T\tmpAB\lang gives "\lang", which is appended to the destination.
            sTempPath = sList_Of_Files(iCount).Substring(sSourcePath.Length)

            ' Directory.Move fails if the destination already exists, so any old folder is deleted
            ' first.
            If Directory.Exists(sDestinationPath & sTempPath) Then
                Directory.Delete(sDestinationPath & sTempPath, True)
            End If
            Directory.Move(sList_Of_Files(iCount), sDestinationPath & sTempPath)

            ProgressBar1.Value = iCount
        Next

        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' On first paint, the form runs the same header request as the check button. It then starts
    ''' the download at once, with no date comparison.
    ''' </summary>
    Private Sub frmLiveUpdate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If Not FirstPaint Then Exit Sub
        FirstPaint = False
        ' DoEvents lets the form finish drawing before the blocking web request runs.
        Application.DoEvents()
        _sDownloadUrl = ""
        Label1.Text = "Updating..."
        Try
            _sDownloadUrl = Environment.GetCommandLineArgs(1)
        Catch
            'No Arguments
        End Try
        If _sDownloadUrl = "" Then Exit Sub


        Dim oRequest As HttpWebRequest
        Dim oResponse As HttpWebResponse

        Try
            'Get response to check for last modification date
            oRequest = DirectCast(WebRequest.Create(_sDownloadUrl), HttpWebRequest)
            oResponse = DirectCast(oRequest.GetResponse, HttpWebResponse)
            oResponse.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        'Get Content length
        _iContentLength = oResponse.ContentLength
        ProgressBar1.Maximum = _iContentLength \ 1024

        btnInstall.Enabled = False
        _iTotalBytes = 0
        Label1.Text = "Downloading..."
        _sEncryptedFile = Path.GetTempFileName
        Download(_sDownloadUrl, _sEncryptedFile)
    End Sub
End Class
