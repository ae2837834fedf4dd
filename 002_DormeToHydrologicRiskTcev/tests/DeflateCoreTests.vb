Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports DormeTo.HydrologicRisk.Tcev

Public Class DeflateCoreTests

    Private Shared Function Inflate(ByVal compressed As Byte()) As Byte()
        Using input As New DeflateStream(New MemoryStream(compressed), CompressionMode.Decompress), output As New MemoryStream()
            input.CopyTo(output)
            Return output.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Text, random bytes, long runs and an empty stream, written in one call, in small pieces
    ''' and across flushes, all inflate back to what was written.
    ''' </summary>
    <Fact>
    Public Sub WhatIsWrittenInflatesBack()
        Dim random As Byte() = New Byte(99999) {}
        Call New Random(7).NextBytes(random)
        Dim text As Byte() = Encoding.UTF8.GetBytes(String.Concat(Enumerable.Range(1, 4000).Select(Function(i) "riga " & (i Mod 97) & " della serie; ")))
        Dim runs As Byte() = Enumerable.Range(0, 70000).Select(Function(i) CByte(If(i Mod 5000 < 2500, 65, i Mod 7))).ToArray()
        ' A 3-byte match at 33768 whose next position hashes like position 1000, exactly 32768 back.
        Dim farther As Byte() = New Byte(40000) {}
        For Each at As Integer In {0, 1000, 33768}
            Array.Copy(New Byte() {10, 20, 30, 10, 40, 50, 60, 70, 80}, 0, farther, at, 9)
        Next
        Array.Copy(New Byte() {5, 20, 30, 7}, 0, farther, 2000, 4)
        farther(33768) = 5
        For Each data As Byte() In {random, text, runs, farther, New Byte() {}, New Byte() {42}}
            For Each piece As Integer In {data.Length + 1, 1000}
                Dim compressed As New MemoryStream()
                Using deflate As New DeflateCore.DeflateOutputStream(compressed, True)
                    For offset As Integer = 0 To data.Length - 1 Step piece
                        deflate.Write(data, offset, Math.Min(piece, data.Length - offset))
                        If offset = 0 Then deflate.Flush()
                    Next
                End Using
                Assert.Equal(data, Inflate(compressed.ToArray()))
                If data Is text Then Assert.True(compressed.Length < data.Length / 4)
            Next
        Next
        ' Closed without Using: the final block is written and the base stream closed.
        Dim closed As New MemoryStream()
        Dim deflateClosed As New DeflateCore.DeflateOutputStream(closed)
        deflateClosed.Write(text, 0, text.Length)
        deflateClosed.Close()
        Assert.False(closed.CanWrite)
        Assert.Equal(text, Inflate(closed.ToArray()))
    End Sub

End Class
