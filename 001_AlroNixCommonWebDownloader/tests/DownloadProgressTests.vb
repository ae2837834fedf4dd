Imports System.IO
Imports System.Reflection
Imports AlroNix.Common.WebDownloader

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class DownloadProgressTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Private Shared Function RandomBytes(ByVal count As Integer) As Byte()
        Dim data As Byte() = New Byte(count - 1) {}
        Call New Random(count).NextBytes(data)
        Return data
    End Function

    ''' <summary>
    ''' Shows the dialog for one transfer, answering its message boxes with answer, and returns the
    ''' file handed to the end action (Nothing if it was not called).
    ''' </summary>
    Private Function Transfer(ByVal setup As Action(Of DownloadProgress), ByVal start As Action(Of DownloadProgress), Optional ByVal answer As Func(Of String, DialogResult) = Nothing) As String
        Dim ended As String = Nothing
        WinFormsUi.Run(Sub()
                           Dim dialog As New DownloadProgress(Sub(file) ended = file)
                           setup(dialog)
                           Using WinFormsUi.AnswerMessageBoxes(If(answer, Function(text) DialogResult.OK))
                               start(dialog)
                               dialog.ShowDialog()
                           End Using
                           Assert.False(dialog.Visible)
                       End Sub)
        Return ended
    End Function

    Private Shared Sub UseFtp(ByVal d As DownloadProgress, ByVal server As FtpServer)
        d.Protocol = DownloadProgress.ProtocolType.ftp
        d.Host = "127.0.0.1"
        d.Port = server.Port
        d.UserName = FtpServer.User
        d.Password = FtpServer.Secret
        d.ShowMessage = False
    End Sub

    <Fact>
    Public Sub HttpDownloadWritesTheFileShowsSizesAndCallsTheEndAction()
        Dim data As Byte() = RandomBytes(300000)
        Dim dest As String = Path.Combine(folder, "http.bin")
        Dim sizes As String = Nothing
        Using server As New HttpServer(data)
            WinFormsUi.Answered.Clear()
            Dim ended As String = Transfer(Sub(d)
                                               AddHandler d.Label2.TextChanged, Sub() sizes = d.Label2.Text
                                           End Sub,
                                           Sub(d) d.Download(server.Url & "file.bin", dest))
            Assert.Equal(dest, ended)
        End Using
        Assert.Equal(data, File.ReadAllBytes(dest))
        Assert.Equal("293.0 KB di 293.0 KB", sizes)
        Assert.Equal({"Download completato"}, WinFormsUi.Answered)
        ' Nothing listens on the port: the error is shown and the end action is not called.
        WinFormsUi.Answered.Clear()
        Assert.Null(Transfer(Sub(d) d.ShowMessage = False, Sub(d) d.Download("http://127.0.0.1:" & HttpServer.FreePort() & "/file.bin", dest)))
        Assert.Single(WinFormsUi.Answered)
    End Sub

    ''' <summary>
    ''' Mono's FTP client now and then reads nothing of a file that the server sends and closes at
    ''' once, so the file is larger than the loopback buffers.
    ''' </summary>
    <Fact>
    Public Sub FtpDownloadUsesHostPortAndCredentials()
        Dim data As Byte() = RandomBytes(8000000)
        Dim dest As String = Path.Combine(folder, "ftp.bin")
        Using server As New FtpServer()
            File.WriteAllBytes(Path.Combine(server.Root, "remote.bin"), data)
            Dim ended As String = Transfer(Sub(d) UseFtp(d, server),
                                           Sub(d) d.Download("/remote.bin", dest))
            Assert.Equal(dest, ended)
        End Using
        Assert.Equal(data, File.ReadAllBytes(dest))
    End Sub

    <Fact>
    Public Sub HttpUploadPostsTheFileAndHandsTheSourceToTheEndAction()
        Dim data As Byte() = RandomBytes(100000)
        Dim source As String = Path.Combine(folder, "up.bin")
        File.WriteAllBytes(source, data)
        Using server As New HttpServer(Nothing)
            Dim ended As String = Transfer(Sub(d) d.ShowMessage = False, Sub(d) d.Upload(source, server.Url & "upload"))
            Assert.Equal(source, ended)
            Dim body As String = BitConverter.ToString(server.Received)
            Assert.Contains(BitConverter.ToString(data), body)
        End Using
        WinFormsUi.Answered.Clear()
        Assert.Null(Transfer(Sub(d) d.ShowMessage = False, Sub(d) d.Upload(source, "http://127.0.0.1:" & HttpServer.FreePort() & "/upload")))
        Assert.Single(WinFormsUi.Answered)
    End Sub

    <Fact>
    Public Sub FtpUploadStoresTheFileOnTheServer()
        Dim data As Byte() = RandomBytes(150000)
        Dim source As String = Path.Combine(folder, "ftpup.bin")
        File.WriteAllBytes(source, data)
        Using server As New FtpServer()
            Dim ended As String = Transfer(Sub(d) UseFtp(d, server),
                                           Sub(d) d.Upload(source, "/stored.bin"))
            Assert.Equal(source, ended)
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(server.Root, "stored.bin")))
        End Using
    End Sub

    ''' <summary>
    ''' The first request to cancel is refused and the download goes on; the second is confirmed.
    ''' </summary>
    <Fact>
    Public Sub CancelAsksFirstAndAConfirmedCancelDeletesThePartialFile()
        Dim dest As String = Path.Combine(folder, "partial.bin")
        Dim questions As Integer = 0
        Dim progressAtRefusal As Integer = 0
        Using server As New HttpServer(RandomBytes(2000000), 100)
            WinFormsUi.Answered.Clear()
            Dim ended As String = Transfer(
                Sub(d)
                    WinFormsUi.WhenReady(Function() d.ProgressBar1.Value > 0,
                                         Sub()
                                             progressAtRefusal = d.ProgressBar1.Value
                                             d.Button1.PerformClick()
                                             WinFormsUi.WhenReady(Function() d.ProgressBar1.Value > progressAtRefusal, Sub() d.Button1.PerformClick())
                                         End Sub)
                End Sub,
                Sub(d) d.Download(server.Url & "slow.bin", dest),
                Function(text)
                    If text = "Annullare il download?" Then
                        questions += 1
                        Return If(questions = 1, DialogResult.No, DialogResult.Yes)
                    End If
                    Return DialogResult.OK
                End Function)
            Assert.Null(ended)
        End Using
        Assert.Equal(2, questions)
        Assert.Equal("Download interrotto dall'utente", WinFormsUi.Answered.Last())
        Assert.False(File.Exists(dest))
    End Sub

    <Fact>
    Public Sub CancelledUploadLeavesTheSourceInPlace()
        Dim source As String = Path.Combine(folder, "big.bin")
        File.WriteAllBytes(source, RandomBytes(20000000))
        Using server As New HttpServer(Nothing, 1)
            Dim ended As String = Transfer(
                Sub(d) WinFormsUi.WhenReady(Function() d.Label2.Text.Contains(" di "), Sub() d.Button1.PerformClick()),
                Sub(d) d.Upload(source, server.Url & "upload"),
                Function(text) If(text = "Annullare il download?", DialogResult.Yes, DialogResult.OK))
            Assert.Null(ended)
        End Using
        Assert.True(File.Exists(source))
    End Sub

    <Fact>
    Public Sub SizesKeepTheSmallerUnitUpToOneWholeUnit()
        Dim dimensione As MethodInfo = GetType(DownloadProgress).GetMethod("Dimensione", BindingFlags.NonPublic Or BindingFlags.Instance)
        WinFormsUi.Run(Sub()
                           Using dialog As New DownloadProgress(Nothing)
                               Assert.Equal("1024 Bytes", dimensione.Invoke(dialog, {1024L}))
                               Assert.Equal("1.5 KB", dimensione.Invoke(dialog, {1536L}))
                               Assert.Equal("1024.0 KB", dimensione.Invoke(dialog, {1048576L}))
                               Assert.Equal("1.5 MB", dimensione.Invoke(dialog, {1572864L}))
                               Assert.Equal("2.0 GB", dimensione.Invoke(dialog, {2147483648L}))
                           End Using
                       End Sub)
    End Sub

End Class
