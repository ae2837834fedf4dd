Imports AlroNix.Common.WebDownloader

''' <summary>
''' Shows the download dialog for a URL and a destination file given on the command line, and
''' prints the file that the end action receives.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("uso: DownloadExample.exe <url> <file di destinazione>")
            Environment.Exit(2)
        End If
        Dim dialog As New DownloadProgress(Sub(file) Console.WriteLine(file))
        dialog.ShowMessage = False
        dialog.Download(args(0), IO.Path.GetFullPath(args(1)))
        dialog.ShowDialog()
    End Sub

End Module
