''' <summary>
''' Shows a progress window for a single file transfer over HTTP or FTP, using one WebClient whose
''' events drive the form. A caller sets the connection properties, constructs the form with a
''' callback, and then calls Download or Upload. Each of these builds the URI the same way and
''' starts an asynchronous transfer. Progress events update the bar and the size label through
''' Dimensione, and the matching completion handler reports the outcome, runs the callback on
''' success and closes the form. FileDest carries the local path from the start call to the
''' completion handler, so one instance tracks one transfer at a time.
''' </summary>
Public Class DownloadProgress

#Region "Enumerator"

    Public Enum ProtocolType
        Http
        ftp
    End Enum

#End Region

#Region "Delegati e declazioni liste"

    ''' <summary>
    ''' Receives the local file path after a successful transfer: the destination for a download, or
    ''' the source for an upload.
    ''' </summary>
    Public Delegate Sub EndActionDelegate(ByVal file As String)

#End Region

#Region "Proprietà"

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below receive its progress and completion events;
    ''' IsBusy reports its state.
    ''' </summary>
    Private WithEvents DownloadClient As New Net.WebClient
    Private EndAction As EndActionDelegate
    Private FileDest As String
    Private _showMessage As Boolean


    Public Property ShowMessage() As Boolean
        Get
            Return _showMessage
        End Get
        Set(ByVal value As Boolean)
            _showMessage = value
        End Set
    End Property
    Private _protocol As ProtocolType
    Public Property Protocol() As ProtocolType
        Get
            Return _protocol
        End Get
        Set(ByVal value As ProtocolType)
            _protocol = value
        End Set
    End Property
    Private _userName As String
    Public Property UserName() As String
        Get
            Return _userName
        End Get
        Set(ByVal value As String)
            _userName = value
        End Set
    End Property
    Private _password As String
    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
        End Set
    End Property
    Private _port As Integer
    Public Property Port() As Integer
        Get
            Return _port
        End Get
        Set(ByVal value As Integer)
            _port = value
        End Set
    End Property
    Private _host As String
    Public Property Host() As String
        Get
            Return _host
        End Get
        Set(ByVal value As String)
            _host = value
        End Set
    End Property

    Public ReadOnly Property IsBusy() As Boolean
        Get
            Return DownloadClient.IsBusy
        End Get
    End Property

#End Region

#Region "Costruttori"

    ''' <summary>
    ''' Defaults to HTTP, with messages shown and an empty host and credentials; the HTTP branch
    ''' never reads these.
    ''' </summary>
    Public Sub New(ByVal endAction As EndActionDelegate)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere l'eventuale codice di inizializzazione dopo la chiamata a InitializeComponent().
        Me.EndAction = endAction
        _showMessage = True
        _protocol = ProtocolType.Http
        _userName = String.Empty
        _password = String.Empty
        _host = String.Empty
        ' Only the FTP branch uses the port, so it starts at the FTP port.
        _port = 21
    End Sub

#End Region

#Region "Download"

    Public Sub Download(ByVal source As String, ByVal dest As String)
        ' Determino il Uri di download
        Using client As Net.WebClient = DownloadClient
            FileDest = dest
            Dim uri As UriBuilder
            ' With FTP, the URI is assembled from Host, Port and the credentials, which become the
            ' URI's user info, and source becomes the path. Otherwise source must already be a
            ' full URI, and those properties are ignored.
            If _protocol = ProtocolType.ftp Then
                uri = New UriBuilder()
                uri.Scheme = "ftp"
                uri.Host = _host
                uri.UserName = _userName
                uri.Password = _password
                uri.Port = _port
                uri.Path = source
            Else
                uri = New UriBuilder(source)
            End If
            ' Returns at once; the outcome arrives later in DownloadClient_DownloadFileCompleted.
            DownloadClient.DownloadFileAsync(uri.Uri, dest)
        End Using
    End Sub

    ''' <summary>
    ''' Exactly one of three branches runs: success, failure with the error text, or cancellation.
    ''' The form closes in every case.
    ''' </summary>
    Private Sub DownloadClient_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles DownloadClient.DownloadFileCompleted
        ' Comportamento al termine del download
        If Not e.Cancelled AndAlso e.Error Is Nothing Then
            If _showMessage Then
                MessageBox.Show("Download completato", "Messaggio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The end action is called only when the transfer was neither cancelled nor failed.
            EndAction.Invoke(FileDest)
        ElseIf Not e.Cancelled Then
            MessageBox.Show(e.Error.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Download interrotto dall'utente", "Messaggio", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' A cancelled download can leave a partial file at the destination, so it is removed.
            ' The upload handler has no such step because the local source is only read.
            IO.File.Delete(FileDest)
        End If
        Close()
    End Sub

    Private Sub DownloadClient_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles DownloadClient.DownloadProgressChanged
        'Imposto la percentuale di completamento
        ProgressBar1.Value = e.ProgressPercentage
        ' Both counts go through Dimensione, giving text such as "1.5 MB di 4.0 MB".
        Label2.Text = Dimensione(e.BytesReceived) & " di " & Dimensione(e.TotalBytesToReceive)
    End Sub

    ''' <summary>
    ''' Picks the largest unit whose quotient exceeds 1 and shows one decimal: 1536 gives 1.5 KB and
    ''' 5242880 gives 5.0 MB. The tests are strict, so exactly 1024 stays "1024 Bytes" and exactly
    ''' 1048576 shows as "1024.0 KB".
    ''' </summary>
    Private Function Dimensione(ByVal d As Long) As String
        If (d / 1073741824) > 1 Then
            'gigabyte
            Return Format(d / 1073741824, "0.0") & " GB"
        ElseIf (d / 1048576) > 1 Then
            'Megabyte
            Return Format(d / 1048576, "0.0") & " MB"
        ElseIf (d / 1024) > 1 Then
            'dimensione inferiore
            Return Format(d / 1024, "0.0") & " KB"
        End If
        'Bytes
        Return d.ToString() & " Bytes"
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The default button is No, so pressing Enter keeps the transfer running.
        Dim c As DialogResult = MessageBox.Show("Annullare il download?", "Richiesta di annullamento",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If c = System.Windows.Forms.DialogResult.Yes Then
            ' This only requests cancellation; the completion handler then sees Cancelled and does
            ' the cleanup and closing, for uploads as well as downloads.
            DownloadClient.CancelAsync()
        End If
    End Sub

#End Region

#Region "Upload"

    Public Sub Upload(ByVal source As String, ByVal dest As String)
        ' Determino il Uri di upload
        Using client As Net.WebClient = DownloadClient
            ' For uploads the callback gets the local source path, not the remote destination.
            FileDest = source
            Dim uri As UriBuilder
            If _protocol = ProtocolType.ftp Then
                uri = New UriBuilder()
                uri.Scheme = "ftp"
                uri.Host = _host
                uri.UserName = _userName
                uri.Password = _password
                uri.Port = _port
                uri.Path = dest
            Else
                uri = New UriBuilder(dest)
            End If
            ' Mirrors Download with the roles swapped: dest names the remote location and source
            ' the local file.
            DownloadClient.UploadFileAsync(uri.Uri, source)
        End Using
    End Sub

    ''' <summary>
    ''' Has the same three outcomes and messages as the download handler, but a cancelled upload
    ''' deletes nothing.
    ''' </summary>
    Private Sub DownloadClient_UploadFileCompleted(ByVal sender As Object, ByVal e As System.Net.UploadFileCompletedEventArgs) Handles DownloadClient.UploadFileCompleted
        ' Comportamento al termine dell'upload
        If Not e.Cancelled AndAlso e.Error Is Nothing Then
            If _showMessage Then
                MessageBox.Show("Download completato", "Messaggio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            EndAction.Invoke(FileDest)
        ElseIf Not e.Cancelled Then
            MessageBox.Show(e.Error.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Download interrotto dall'utente", "Messaggio", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Uses the same formatting as the download progress, with bytes sent in place of bytes
    ''' received.
    ''' </summary>
    Private Sub DownloadClient_UploadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.UploadProgressChangedEventArgs) Handles DownloadClient.UploadProgressChanged
        'Imposto la percentuale di completamento
        ProgressBar1.Value = e.ProgressPercentage
        Label2.Text = Dimensione(e.BytesSent) & " di " & Dimensione(e.TotalBytesToSend)
    End Sub

#End Region

End Class
