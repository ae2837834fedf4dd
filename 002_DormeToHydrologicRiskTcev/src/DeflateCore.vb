' Compresses bytes written through a write-only stream into a raw Deflate bit stream on an
' underlying stream. DeflateOutputStream gathers small writes into an 8192-byte buffer and hands
' chunks of at most 32768 bytes to DeflateEncoder.WriteBlock. WriteBlock asks LzMatcher to turn
' each chunk into literal and match tokens, prices stored, fixed and dynamic Huffman encodings,
' and writes the cheapest through BitWriter. LzMatcher keeps recent input in a SlidingWindow so
' matches can reach back into earlier blocks. It finds candidates through a HashChain whose
' position counter must advance in step with the window index of the byte being hashed. Flush ends
' the output so far with an empty stored block, and disposal writes the final block once.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Friend NotInheritable Class DeflateCore

    ''' <summary>
    ''' Write-only stream front end. Bytes are buffered until 8192 are held and then compressed as
    ''' one block, while large writes bypass the buffer. Reading, seeking and length are not
    ''' supported.
    ''' </summary>
    Public NotInheritable Class DeflateOutputStream
        Inherits Stream
        Implements IDisposable

        ''' <summary>
        ''' Small writes are gathered up to this many bytes before a block is compressed; writes of
        ''' at least this size go straight to the encoder.
        ''' </summary>
        Private Const BufferSize As Integer = 8192

        Private baseStreamValue As Stream
        Private keepBaseOpen As Boolean
        ''' <summary>
        ''' Cleared only by Dispose; EnsureOpen checks it before Write and Flush do any work.
        ''' </summary>
        Private isOpen As Boolean
        Private encoder As DeflateEncoder
        ''' <summary>
        ''' Holds input not yet compressed; the first pendingCount bytes are valid and never exceed
        ''' BufferSize.
        ''' </summary>
        Private pending As Byte()
        Private pendingCount As Integer

        Public Sub New(output As Stream)
            Me.New(output, False)
        End Sub

        ''' <summary>
        ''' leaveOpen True keeps the base stream open when this stream is disposed.
        ''' </summary>
        Public Sub New(output As Stream, leaveOpen As Boolean)
            If output Is Nothing Then
                Throw New ArgumentNullException()
            End If
            baseStreamValue = output
            keepBaseOpen = leaveOpen
            isOpen = True
            pending = New Byte(BufferSize - 1) {}
            ' The encoder writes to the same stream passed here, not through this wrapper.
            encoder = New DeflateEncoder(output)
        End Sub

        Public ReadOnly Property BaseStream As Stream
            Get
                Return baseStreamValue
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property CanRead As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Long)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Overrides Function Seek(offset As Long, origin As SeekOrigin) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub SetLength(value As Long)
            Throw New NotSupportedException()
        End Sub

        Private Sub EnsureOpen()
            If Not isOpen Then
                Throw New InvalidOperationException("Stream is closed.")
            End If
        End Sub

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub Write(buffer As Byte(), offset As Integer, count As Integer)
            If count < 0 OrElse count > buffer.Length Then
                Throw New ArgumentOutOfRangeException("count")
            End If
            If offset < 0 OrElse offset > buffer.Length Then
                Throw New ArgumentOutOfRangeException("offset")
            End If
            If offset + count > buffer.Length Then
                Throw New ArgumentException("offset + count out of buffer")
            End If
            EnsureOpen()
            ' Flushing first keeps byte order: buffered bytes reach the encoder before any byte of
            ' this call. Afterwards, a write smaller than BufferSize is sure to fit in the buffer.
            If pendingCount + count > BufferSize Then
                FlushBuffer()
            End If
            ' Large writes skip the buffer and are cut into pieces no longer than the encoder's
            ' 32768-byte limit. For count 70000 the loop writes 32768 twice, then the last call
            ' writes the remaining 4464. The strict > keeps that last piece from being empty.
            If count >= BufferSize Then
                Dim done As Integer = 0
                Do While count - done > DeflateEncoder.WindowSize
                    encoder.WriteBlock(buffer, offset + done, DeflateEncoder.WindowSize, False)
                    done += DeflateEncoder.WindowSize
                Loop
                encoder.WriteBlock(buffer, offset + done, count - done, False)
                Return
            End If
            ' Here pendingCount + count is at most BufferSize, so the copy cannot overrun pending.
            Array.Copy(buffer, offset, pending, pendingCount, count)
            pendingCount += count
            ' A full buffer is compressed at once so the next write starts with an empty buffer.
            If pendingCount = BufferSize Then
                FlushBuffer()
            End If
        End Sub

        ''' <summary>
        ''' Compresses the buffered bytes as one non-final block; does nothing when the buffer is
        ''' empty.
        ''' </summary>
        Private Sub FlushBuffer()
            If pendingCount > 0 Then
                encoder.WriteBlock(pending, 0, pendingCount, False)
                pendingCount = 0
            End If
        End Sub

        ''' <summary>
        ''' Compresses buffered bytes, then writes an empty non-final stored block. That block ends
        ''' on a byte boundary, so every bit produced so far is handed to the base stream before it
        ''' is flushed. Each call adds such a block, even when nothing was written since the last
        ''' one.
        ''' </summary>
        Public Overrides Sub Flush()
            EnsureOpen()
            If pendingCount > 0 Then
                FlushBuffer()
            End If
            encoder.WriteEndOfStream(True, False)
            BaseStream.Flush()
        End Sub

        ''' <summary>
        ''' Called once, from Dispose. With buffered bytes, the last data block carries the final
        ''' flag. Otherwise an empty final fixed-code block holding only the end-of-block symbol is
        ''' written. Either way the bit writer ends byte-aligned.
        ''' </summary>
        Private Sub Finish()
            If pendingCount > 0 Then
                encoder.WriteBlock(pending, 0, pendingCount, True)
                Return
            End If
            encoder.WriteEndOfStream(False, True)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Close, Dispose and Using all end here. isOpen makes a second call skip Finish, so
            ' the final block is never written twice.
            If isOpen Then
                Finish()
                pending = Nothing
                encoder = Nothing
                If Not keepBaseOpen Then
                    ' The base stream is closed only when this stream owns it; with leaveOpen it
                    ' stays open for the caller.
                    baseStreamValue.Close()
                    baseStreamValue = Nothing
                End If
                isOpen = False
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Partial Private NotInheritable Class DeflateEncoder
        ''' <summary>
        ''' Largest block WriteBlock accepts and the farthest back a match may reach, the size of
        ''' the Deflate history.
        ''' </summary>
        Public Const WindowSize As Integer = 32768

        Private outputStreamValue As Stream
        Private writer As BitWriter
        Private matcher As LzMatcher

        Public ReadOnly Property OutputStream As Stream
            Get
                Return outputStreamValue
            End Get
        End Property

        ''' <summary>
        ''' Walks the TokenBuffer layout. A symbol up to 256 (literal or end-of-block) takes one
        ''' slot. A length code takes four slots (length code, length extra value, distance code,
        ''' distance extra value) plus two ExtraBits entries. Tallies literal/length and distance
        ''' code frequencies and sums the extra-bit widths, which cost the same under fixed and
        ''' dynamic codes.
        ''' </summary>
        Friend Sub CountSymbols(tokens As TokenBuffer, <Out()> ByRef literalCounts As Integer(), <Out()> ByRef distanceCounts As Integer(), <Out()> ByRef extraBitCount As Integer)
            Dim literals As Integer() = New Integer(285) {}
            literalCounts = literals
            distanceCounts = New Integer(29) {}
            extraBitCount = 0
            Dim symbolIndex As Integer = 0
            Dim extraIndex As Integer = 0
            While symbolIndex < tokens.Symbols.Count
                Dim symbol As UShort = CUShort(tokens.Symbols(symbolIndex))
                If symbol <= 256 Then
                    literalCounts(symbol) += 1
                    symbolIndex += 1
                Else
                    literalCounts(symbol) += 1
                    distanceCounts(CUShort(tokens.Symbols(symbolIndex + 2))) += 1
                    symbolIndex += 4
                    extraBitCount += CByte(tokens.ExtraBits(extraIndex)) + CByte(tokens.ExtraBits(extraIndex + 1))
                    extraIndex += 2
                End If
            End While
        End Sub

        ''' <summary>
        ''' Writes a block that carries no data. stored=True gives the empty stored block used by
        ''' Flush: header, padding to a byte, then length 0 and its complement 65535. Otherwise it
        ''' gives a fixed-code block holding only the end-of-block code, used as the final block
        ''' when nothing is pending.
        ''' </summary>
        Public Sub WriteEndOfStream(stored As Boolean, isFinal As Boolean)
            writer.WriteBit(isFinal)
            If stored Then
                writer.WriteBits(0, 2)
                writer.AlignToByte()
                writer.WriteBits(0, 16)
                writer.WriteBits(65535, 16)
            Else
                writer.WriteBits(1, 2)
                Dim code As HuffmanCode = Huffman.FixedLiteralCodes(256)
                writer.WriteReversedBits(code.Code, code.Length)
            End If
            If isFinal Then
                writer.AlignToByte()
            End If
        End Sub

        ''' <summary>
        ''' Compresses up to WindowSize bytes as one Deflate block. Tokens come from the shared
        ''' LzMatcher, so matches may point into earlier blocks. The block type is then chosen by
        ''' bit cost.
        ''' </summary>
        Public Sub WriteBlock(data As Byte(), offset As Integer, count As Integer, isFinal As Boolean)
            If count > WindowSize Then
                Throw New ArgumentOutOfRangeException()
            End If
            Dim tokens As TokenBuffer = matcher.Tokenize(data, offset, count)
            If tokens Is Nothing Then
                Throw New InvalidOperationException()
            End If
            ' The tokens must cover exactly the input bytes, or the coded block would not
            ' reproduce the data the stored estimate was priced on.
            If tokens.ByteCount <> count Then
                Throw New InvalidOperationException()
            End If
            tokens.AddEndOfBlock()

            Dim literalCounts As Integer() = Nothing
            Dim distanceCounts As Integer() = Nothing
            Dim extraBitCount As Integer
            CountSymbols(tokens, literalCounts, distanceCounts, extraBitCount)
            Dim literalLengths As Integer() = Huffman.ComputeCodeLengths(literalCounts)
            Dim distanceLengths As Integer() = Huffman.ComputeCodeLengths(distanceCounts)

            ' Stored cost is 4 bytes of LEN and NLEN plus the data, plus the padding after the 3
            ' header bits; the header itself is left out because every type pays it. AlignmentBits
            ' a is the room left in the current byte. With a below 3 the header spills into the
            ' next byte and padding is 8 - (3 - a) = 5 + a, so a = 0 gives 5. Otherwise padding is
            ' a - 3, so a = 6 gives 3.
            Dim storedBits As Integer = (4 + count) * 8
            If writer.AlignmentBits < 3 Then
                storedBits += 5 + writer.AlignmentBits
            Else
                storedBits += writer.AlignmentBits - 3
            End If
            Dim dynamicBits As Integer = Huffman.CountEncodedBits(literalLengths, literalCounts) + Huffman.CountEncodedBits(distanceLengths, distanceCounts) + extraBitCount
            Dim fixedBits As Integer = Huffman.CountFixedBits(literalCounts, distanceCounts) + extraBitCount
            ' useFixed is True whenever dynamic codes do not win; dynamic is kept only if it beats
            ' both fixed and stored. The first test leaves out the tree cost, which can only make
            ' dynamic dearer. CountTreeBits therefore runs only when dynamic still wins without
            ' it.
            Dim useFixed As Boolean = fixedBits <= dynamicBits OrElse Not (storedBits > dynamicBits)
            If Not useFixed Then
                Dim totalDynamicBits As Integer = dynamicBits + CountTreeBits(literalLengths, distanceLengths)
                useFixed = fixedBits <= totalDynamicBits OrElse Not (storedBits > totalDynamicBits)
            End If
            ' Among the non-dynamic choices, stored wins only when strictly cheaper than fixed;
            ' ties go to fixed.
            Dim useStored As Boolean = storedBits < fixedBits

            writer.WriteBit(isFinal)
            Dim literalCodes As HuffmanCode()
            Dim distanceCodes As HuffmanCode()
            ' Stored block: type 00, pad to a byte, then LEN and NLEN. NLEN is the 16-bit ones'
            ' complement of LEN, so count 5 gives 65530. After those 32 bits the writer holds no
            ' partial byte, so WriteRaw can send the data straight to the stream.
            If useStored AndAlso useFixed Then
                writer.WriteBits(0, 2)
                writer.AlignToByte()
                Dim blockLength As Integer = count
                Dim blockComplement As Integer = (Not count) And 65535
                writer.WriteBits(blockLength, 16)
                writer.WriteBits(blockComplement, 16)
                writer.AlignToByte()
                WriteRaw(data, offset, count)
            Else
                If useFixed Then
                    ' The two-bit type field goes out low bit first: 1 selects fixed codes, 2
                    ' dynamic.
                    writer.WriteBits(1, 2)
                    literalCodes = Huffman.FixedLiteralCodes
                    distanceCodes = Huffman.FixedDistanceCodes
                Else
                    writer.WriteBits(2, 2)
                    ' The trees must precede the tokens, since a decoder rebuilds the codes from
                    ' them before reading any symbol.
                    WriteTrees(literalLengths, distanceLengths)
                    literalCodes = Huffman.CreateCodes(literalLengths)
                    distanceCodes = Huffman.CreateCodes(distanceLengths)
                End If
                WriteTokens(tokens, literalCodes, distanceCodes)
            End If
            ' A final block pads to a byte so its last partial byte reaches the stream.
            If isFinal Then
                writer.AlignToByte()
            End If
        End Sub

        ''' <summary>
        ''' Emits tokens in the layout CountSymbols reads. Huffman codes are bit-reversed because
        ''' Deflate sends them most significant bit first inside an otherwise low-bit-first stream.
        ''' Extra-bit values go out as plain low-bit-first numbers and are skipped when their width
        ''' is 0.
        ''' </summary>
        Private Sub WriteTokens(tokens As TokenBuffer, literalCodes As HuffmanCode(), distanceCodes As HuffmanCode())
            Dim symbolIndex As Integer = 0
            Dim extraIndex As Integer = 0
            While symbolIndex < tokens.Symbols.Count
                Dim symbol As Integer = CUShort(tokens.Symbols(symbolIndex))
                If symbol <= 256 Then
                    Dim literalCode As HuffmanCode = literalCodes(symbol)
                    writer.WriteReversedBits(literalCode.Code, literalCode.Length)
                    symbolIndex += 1
                Else
                    Dim code As HuffmanCode = literalCodes(symbol)
                    writer.WriteReversedBits(code.Code, code.Length)
                    If CByte(tokens.ExtraBits(extraIndex)) > 0 Then
                        writer.WriteBits(CUShort(tokens.Symbols(symbolIndex + 1)), CByte(tokens.ExtraBits(extraIndex)))
                    End If
                    ' symbolIndex now points at the distance code, two slots past the length code,
                    ' and extraIndex at the distance's extra width.
                    symbolIndex += 2
                    extraIndex += 1
                    code = distanceCodes(CUShort(tokens.Symbols(symbolIndex)))
                    writer.WriteReversedBits(code.Code, code.Length)
                    If CByte(tokens.ExtraBits(extraIndex)) > 0 Then
                        writer.WriteBits(CUShort(tokens.Symbols(symbolIndex + 1)), CByte(tokens.ExtraBits(extraIndex)))
                    End If
                    symbolIndex += 2
                    extraIndex += 1
                End If
            End While
        End Sub

        ''' <summary>
        ''' Writes straight to the output stream, bypassing BitWriter; the writer must be
        ''' byte-aligned first, as the stored branch ensures.
        ''' </summary>
        Private Sub WriteRaw(data As Byte(), offset As Integer, count As Integer)
            OutputStream.Write(data, offset, count)
        End Sub

        ''' <summary>
        ''' Writes the dynamic block header. It sends the counts of literal/length codes (at least
        ''' 257), distance codes (at least 1) and code-length codes (at least 4). Then come the
        ''' code-length code lengths in the fixed permuted order, then all literal and distance
        ''' lengths, run-length coded with symbols 0 to 18.
        ''' </summary>
        Private Sub WriteTrees(literalLengths As Integer(), distanceLengths As Integer())
            Dim codeLengthCounts As Integer() = New Integer(18) {}

            Dim literalCount As Integer = 286
            ' Trailing zero lengths need not be sent; trimming stops at 257 so indices up to the
            ' end-of-block code 256 are always included.
            Do While literalCount > 257 AndAlso literalLengths(literalCount - 1) = 0
                literalCount -= 1
            Loop
            Dim distanceCount As Integer = 30
            Do While distanceCount > 1 AndAlso distanceLengths(distanceCount - 1) = 0
                distanceCount -= 1
            Loop

            ' Literal and distance lengths are run-length coded together as one sequence, in that
            ' order.
            Dim allLengths As Integer() = New Integer(literalCount + distanceCount - 1) {}
            Array.Copy(literalLengths, 0, allLengths, 0, literalCount)
            Array.Copy(distanceLengths, 0, allLengths, literalCount, distanceCount)
            Dim encoded As Integer() = Huffman.EncodeCodeLengths(allLengths, 0, allLengths.Length)

            ' The encoded array puts an extra value after each symbol 16, 17 or 18. The extra step
            ' skips that value so only symbols are counted.
            Dim i As Integer = 0
            While i < encoded.Length
                codeLengthCounts(encoded(i)) += 1
                If encoded(i) >= 16 Then
                    i += 1
                End If
                i += 1
            End While

            ' Code-length code lengths are sent in 3-bit fields, hence the limit of 7.
            Dim codeLengthLengths As Integer() = Huffman.ComputeLimitedCodeLengths(codeLengthCounts, 7)
            Dim order As Integer() = Huffman.CodeLengthOrder
            Dim codeLengthCount As Integer = 19
            ' Trailing zeros are trimmed in the permuted send order, down to the minimum of 4
            ' entries.
            Do While codeLengthCount > 4 AndAlso codeLengthLengths(order(codeLengthCount - 1)) = 0
                codeLengthCount -= 1
            Loop

            ' Header fields hold counts minus their minimums: 5, 5 and 4 bits wide. For example,
            ' 260 literal codes, 12 distance codes and 15 code-length codes are sent as 3, 11 and
            ' 11.
            Dim literalHeader As Integer = literalCount - 257
            Dim distanceHeader As Integer = distanceCount - 1
            Dim codeLengthHeader As Integer = codeLengthCount - 4
            Dim codeLengthCodes As HuffmanCode() = Huffman.CreateCodes(codeLengthLengths)
            writer.WriteBits(literalHeader, 5)
            writer.WriteBits(distanceHeader, 5)
            writer.WriteBits(codeLengthHeader, 4)
            For j As Integer = 0 To codeLengthCount - 1
                writer.WriteBits(codeLengthLengths(order(j)), 3)
            Next

            Dim k As Integer = 0
            While k < encoded.Length
                Dim symbol As Integer = encoded(k)
                Dim code As HuffmanCode = codeLengthCodes(symbol)
                writer.WriteReversedBits(code.Code, code.Length)
                If symbol >= 16 Then
                    k += 1
                    ' The extra value after a repeat symbol is sent with the width given for that
                    ' symbol.
                    writer.WriteBits(encoded(k), Huffman.CodeLengthExtraBits(symbol))
                End If
                k += 1
            End While
        End Sub

        ''' <summary>
        ''' Estimates the bits a dynamic header would take, so WriteBlock can weigh it against fixed
        ''' and stored. The 14 covers the three count fields (5 + 5 + 4), followed by 3 bits per
        ''' code-length code sent. Unlike WriteTrees, it run-length codes literal and distance
        ''' lengths separately and builds the code-length code without the 7-bit limit. The figure
        ''' is used only to choose a block type.
        ''' </summary>
        Private Function CountTreeBits(literalLengths As Integer(), distanceLengths As Integer()) As Integer
            Dim codeLengthCounts As Integer() = New Integer(18) {}
            Dim extraBits As Integer = 0

            Dim literalCount As Integer = 286
            Do While literalCount > 257 AndAlso literalLengths(literalCount - 1) = 0
                literalCount -= 1
            Loop
            Dim literalRuns As Integer() = Huffman.EncodeCodeLengths(literalLengths, 0, literalCount)
            Dim i As Integer = 0
            While i < literalRuns.Length
                codeLengthCounts(literalRuns(i)) += 1
                If literalRuns(i) >= 16 Then
                    extraBits += Huffman.CodeLengthExtraBits(literalRuns(i))
                    i += 1
                End If
                i += 1
            End While

            Dim distanceCount As Integer = 30
            Do While distanceCount > 1 AndAlso distanceLengths(distanceCount - 1) = 0
                distanceCount -= 1
            Loop
            Dim distanceRuns As Integer() = Huffman.EncodeCodeLengths(distanceLengths, 0, distanceCount)
            Dim j As Integer = 0
            While j < distanceRuns.Length
                codeLengthCounts(distanceRuns(j)) += 1
                If distanceRuns(j) >= 16 Then
                    extraBits += Huffman.CodeLengthExtraBits(distanceRuns(j))
                    j += 1
                End If
                j += 1
            End While

            Dim codeLengthLengths As Integer() = Huffman.ComputeCodeLengths(codeLengthCounts)
            Dim treeBits As Integer = Huffman.CountEncodedBits(codeLengthCounts, codeLengthLengths)
            Dim order As Integer() = Huffman.CodeLengthOrder
            Dim codeLengthCount As Integer = 19
            Do While codeLengthCount > 4 AndAlso codeLengthLengths(order(codeLengthCount - 1)) = 0
                codeLengthCount -= 1
            Loop
            Dim codeLengthHeader As Integer = codeLengthCount - 4
            ' (codeLengthHeader + 4) is codeLengthCount again. For example, 18 code-length codes,
            ' 900 tree bits and 40 extra bits give 14 + 54 + 900 + 40 = 1008.
            Return 14 + (codeLengthHeader + 4) * 3 + treeBits + extraBits
        End Function
    End Class

    ''' <summary>
    ''' Search limits for LzMatcher. Once the best match reaches GoodLength, the chain limit is
    ''' quartered on each further hit. Matches of MaxLazy or longer are taken without looking one
    ''' byte ahead. A match of NiceLength ends the search, and NiceLength 0 turns matching off.
    ''' MaxChain caps the candidates tried per search.
    ''' </summary>
    Private NotInheritable Class MatchSettings
        Public Shared ReadOnly [Default] As MatchSettings
        Public GoodLength As Integer
        Public MaxLazy As Integer
        Public NiceLength As Integer
        Public MaxChain As Integer

        Shared Sub New()
            Dim settings As New MatchSettings()
            settings.GoodLength = 8
            settings.MaxLazy = 32
            settings.NiceLength = 128
            settings.MaxChain = 256
            [Default] = settings
        End Sub

        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Turns each block into tokens while keeping up to 65536 bytes in a SlidingWindow, so earlier
    ''' blocks serve as history. The hash chain's position counter must stay paired with
    ''' insertPosition.
    ''' </summary>
    Private NotInheritable Class LzMatcher
        Private Const MaxMatch As Integer = 258
        Private Const MaxDistance As Integer = 32768

        Private window As SlidingWindow
        Private chain As HashChain
        Private matchSettingsValue As MatchSettings
        ''' <summary>
        ''' Window index paired with the HashChain's current counter; bytes before it have been
        ''' hashed or skipped.
        ''' </summary>
        Private insertPosition As Integer

        Friend Sub New()
            Me.New(MatchSettings.[Default])
        End Sub

        Friend Sub New(settings As MatchSettings)
            matchSettingsValue = settings
            window = New SlidingWindow(65536)
            chain = New HashChain(32768)
            insertPosition = 0
        End Sub

        Friend ReadOnly Property Settings As MatchSettings
            Get
                Return matchSettingsValue
            End Get
        End Property

        Public Function Tokenize(data As Byte(), offset As Integer, count As Integer) As TokenBuffer
            Dim required As Integer = window.Count + count
            Dim windowCapacity As Integer = window.Capacity
            ' When the block would not fit, the oldest bytes are dropped so exactly MaxDistance
            ' bytes of history stay. For Count 60000 and count 8192, required is 68192, shift is
            ' 27232 and 32768 bytes remain. As count is at most 32768, an overflow means Count
            ' exceeds 32768, so shift is positive.
            If required > windowCapacity Then
                Dim shift As Integer = window.Count - MaxDistance
                window.Slide(shift)
                ' Window indices fall by shift while the chain counter does not, so insertPosition
                ' falls too. Bytes below shift that were never inserted are passed over with
                ' chain.Skip, so the counter again pairs with window index 0.
                If insertPosition >= shift Then
                    insertPosition -= shift
                Else
                    chain.Skip(shift - insertPosition)
                    insertPosition = 0
                End If
            End If

            Dim start As Integer = window.Count
            window.Append(data, offset, count)
            ' The last bytes of the previous block were left unhashed, because a hash reads three
            ' bytes. With this block appended they can now enter the chain, bringing the counter
            ' to start.
            If insertPosition < start Then
                chain.InsertRange(window.Data, insertPosition, start - insertPosition)
            End If

            Dim tokens As TokenBuffer
            If Settings.NiceLength > 0 Then
                ' FindMatches stores the window index its hashing reached through endPosition,
                ' which becomes insertPosition for the next block.
                tokens = FindMatches(chain, window.Data, start, count, insertPosition)
            Else
                tokens = CopyLiterals(window.Data, start, count)
            End If
            Return tokens
        End Function

        ''' <summary>
        ''' Used when NiceLength is 0: every byte becomes a literal. The capacity leaves room for
        ''' the end-of-block symbol added later.
        ''' </summary>
        Private Function CopyLiterals(data As Byte(), start As Integer, count As Integer) As TokenBuffer
            Dim tokens As New TokenBuffer()
            tokens.Symbols.Capacity = count + 1
            Dim i As Integer = 0
            While i < count
                tokens.AddLiteral(data(start + i))
                i += 1
            End While
            Return tokens
        End Function

        ''' <summary>
        ''' Greedy parse with one-step lazy matching over positions that have at least three bytes
        ''' left. A match shorter than MaxLazy is held back when the next position has a longer one.
        ''' In that case a literal is emitted and the longer match is reused on the next pass as
        ''' deferred. Each step moves the chain counter by exactly as many positions as i moves.
        ''' </summary>
        Private Function FindMatches(hashes As HashChain, data As Byte(), start As Integer, count As Integer, ByRef endPosition As Integer) As TokenBuffer
            Dim tokens As New TokenBuffer()
            Dim deferred As Object = Nothing
            Dim i As Integer = 0
            ' Hashing reads three bytes, so the loop stops two short of the end; the tail becomes
            ' literals below.
            While i < count - 2
                Dim cursor As HashChain.ChainCursor = hashes.StartChain(data, start + i)
                If cursor IsNot Nothing Then
                    Dim found As Object
                    If deferred IsNot Nothing Then
                        found = deferred
                        deferred = Nothing
                    Else
                        found = FindLongestMatch(data, start, count, i, cursor, 3)
                    End If
                    ' Match.Distance holds the candidate's index relative to start, not a
                    ' distance; the real distance is i minus it. For example, i = 100 and a
                    ' candidate at 40 give distance 60. A deferred match was found for position i
                    ' + 1 of the previous pass, which is this i, so the same subtraction holds.
                    Dim current As Match = CType(found, Match)
                    Dim accept As Boolean = current.Length2 >= 3
                    ' The look-ahead needs a next position with three bytes left, and its match
                    ' must beat the current length by at least one.
                    If accept AndAlso i < count - 3 AndAlso current.Length2 < matchSettingsValue.MaxLazy Then
                        ' The chain counter stands at i. It is moved to i + 1 for this look, so the
                        ' cursor's distances count from the next position, and then moved back.
                        hashes.Skip(1)
                        Dim nextCursor As HashChain.ChainCursor = hashes.StartChain(data, start + i + 1)
                        If nextCursor IsNot Nothing Then
                            Dim nextMatch As Match = FindLongestMatch(data, start, count, i + 1, nextCursor, current.Length2 + 1)
                            If nextMatch.Length2 > current.Length2 Then
                                deferred = nextMatch
                                accept = False
                            End If
                        End If
                        hashes.Skip(-1)
                    End If
                    If accept Then
                        tokens.AddMatch(i - current.Distance, current.Length2)
                        ' Only the match's first position is hashed. Skip moves the counter past
                        ' the other covered positions without recording them, keeping counter and
                        ' i paired.
                        hashes.Insert(data, start + i)
                        i += current.Length2
                        hashes.Skip(current.Length2 - 1)
                    Else
                        tokens.AddLiteral(data(start + i))
                        hashes.Insert(data, start + i)
                        i += 1
                    End If
                Else
                    ' A deferred match belongs to this position only, never to a later one.
                    deferred = Nothing
                    tokens.AddLiteral(data(start + i))
                    hashes.Insert(data, start + i)
                    i += 1
                End If
            End While
            ' Bytes from here on were not hashed. They go out as literals, and the next Tokenize
            ' hashes them once more data follows.
            endPosition = start + i
            While i < count
                tokens.AddLiteral(data(start + i))
                i += 1
            End While
            Return tokens
        End Function

        ''' <summary>
        ''' Walks the chain from the nearest candidate outward and returns the longest match, with
        ''' length 0 and position -1 when none is found. checkIndex is the byte a candidate must
        ''' share to beat the best: first minLength - 1, then the best length, so most candidates
        ''' are rejected with one comparison. Ties replace the earlier best, so among equal lengths
        ''' the farther candidate wins.
        ''' </summary>
        Private Function FindLongestMatch(data As Byte(), start As Integer, count As Integer, position As Integer, cursor As HashChain.ChainCursor, minLength As Integer) As Match
            Dim chainLimit As Integer = matchSettingsValue.MaxChain
            Dim bestLength As Integer = 0
            Dim bestPosition As Integer = -1
            Dim tries As Integer = 0
            Dim checkIndex As Integer = minLength - 1
            Dim current As Integer = start + position
            While cursor.TryNext()
                Dim matchLength As Integer = 0
                Dim candidate As Integer = position - cursor.Distance
                ' Stops once the check byte would lie past the block's data, since no candidate
                ' could then be compared there.
                If position + checkIndex >= count Then
                    Exit While
                End If
                Dim candidateStart As Integer = start + candidate
                If data(candidateStart + checkIndex) = data(current + checkIndex) Then
                    ' Lengths stop at 258, the Deflate maximum, and at the end of this block's
                    ' data.
                    While matchLength < MaxMatch AndAlso position + matchLength < count AndAlso data(candidateStart + matchLength) = data(current + matchLength)
                        matchLength += 1
                    End While
                    If matchLength >= bestLength Then
                        bestLength = matchLength
                        checkIndex = matchLength
                        bestPosition = candidate
                        If bestLength >= matchSettingsValue.NiceLength Then
                            Exit While
                        End If
                    End If
                    ' Once a good match is held, further searching is cut: each qualifying
                    ' candidate quarters the limit, so 256 becomes 64, then 16.
                    If bestLength >= matchSettingsValue.GoodLength Then
                        chainLimit >>= 2
                    End If
                End If
                tries += 1
                If tries >= chainLimit Then
                    Exit While
                End If
            End While
            Dim result As New Match()
            result.Length2 = bestLength
            result.Distance = bestPosition
            Return result
        End Function

        ''' <summary>
        ''' Distance holds a candidate position relative to the block start, as FindMatches reads
        ''' it; Length2 is the match length.
        ''' </summary>
        Friend Structure Match
            Public Distance As Integer
            Public Length2 As Integer
        End Structure
    End Class

    ''' <summary>
    ''' Hash chains over a running position counter. heads holds, for each 3-byte hash, the counter
    ''' value of its latest insert. links, indexed by counter mod windowSize, holds the gap back to
    ''' the previous insert with the same hash, and 0 ends the chain. The counter moves only through
    ''' Insert and Skip.
    ''' </summary>
    Private NotInheritable Class HashChain
        ''' <summary>
        ''' When the counter reaches this value, Insert rebases the counter and the heads to keep
        ''' them small.
        ''' </summary>
        Private Const MaxPosition As Integer = 16777216
        Private Const HashSize As Integer = 256
        Private Const NoEntry As UShort = 65535
        Private Const EndOfChain As UShort = 0

        Private windowSize As Integer
        Private links As UShort()
        Private heads As Integer()
        Private currentPosition As Integer

        Friend Sub New(size As Integer)
            windowSize = size
            links = New UShort(windowSize - 1) {}
            heads = New Integer(HashSize - 1) {}
            For i As Integer = 0 To HashSize - 1
                heads(i) = NoEntry
            Next
        End Sub

        ''' <summary>
        ''' Returns a cursor at the newest position with the same hash, given as a distance back
        ''' from the current counter. Returns Nothing when the bucket is empty or its newest entry
        ''' lies more than windowSize back.
        ''' </summary>
        Friend Function StartChain(data As Byte(), index As Integer) As ChainCursor
            Dim hash As Integer = ComputeHash(data, index)
            If heads(hash) = NoEntry Then
                Return Nothing
            End If
            If currentPosition - heads(hash) > windowSize Then
                Return Nothing
            End If
            Return New ChainCursor(Me, currentPosition - heads(hash))
        End Function

        Friend Sub Insert(data As Byte(), index As Integer)
            Dim hash As Integer = ComputeHash(data, index)
            ' Slots are reused every windowSize positions. A gap of windowSize or more could land
            ' on an overwritten slot, so such links end the chain with 0, as a first entry does.
            Dim slot As Integer = currentPosition Mod windowSize
            If heads(hash) = NoEntry OrElse currentPosition - heads(hash) >= windowSize Then
                links(slot) = EndOfChain
            Else
                links(slot) = CUShort(currentPosition - heads(hash))
            End If
            heads(hash) = currentPosition

            currentPosition += 1
            Dim nextPosition As Integer = currentPosition
            If nextPosition >= MaxPosition Then
                ' The shift is rounded down to a multiple of windowSize so each position keeps its
                ' slot mod windowSize. At 16777216 with windowSize 32768, the shift is 16744448
                ' and the counter becomes 32768. Heads older than the shift are set to 0.
                Dim shift As Integer = currentPosition - windowSize
                shift -= shift Mod windowSize
                For i As Integer = 0 To heads.Length - 1
                    If heads(i) >= shift Then
                        heads(i) -= shift
                    Else
                        heads(i) = 0
                    End If
                Next
                currentPosition -= shift
            End If
        End Sub

        Friend Sub InsertRange(data As Byte(), index As Integer, count As Integer)
            For i As Integer = 0 To count - 1
                Insert(data, index + i)
            Next
        End Sub

        ''' <summary>
        ''' Moves the counter without recording positions; a negative count steps back, as
        ''' FindMatches does after its look-ahead.
        ''' </summary>
        Friend Sub Skip(count As Integer)
            currentPosition += count
        End Sub

        ''' <summary>
        ''' Sums the three bytes at index and keeps the low 8 bits, giving one of 256 buckets; bytes
        ''' 1, 2, 3 hash to 6. index + 2 must lie inside data.
        ''' </summary>
        Private Shared Function ComputeHash(data As Byte(), index As Integer) As Integer
            Return (CInt(data(index)) + data(index + 1) + data(index + 2)) And &HFF
        End Function

        ''' <summary>
        ''' Steps through one chain. State 0 means the start distance has not been returned yet, 1
        ''' means links are being followed, and 2 means finished. Distances are read against the
        ''' owner's live counter, so the counter must not move while a cursor is in use.
        ''' </summary>
        Friend NotInheritable Class ChainCursor
            Private owner As HashChain
            Private distanceValue As Integer
            Private state As Integer

            Friend Sub New(chain As HashChain, startDistance As Integer)
                owner = chain
                distanceValue = startDistance
            End Sub

            Friend ReadOnly Property Distance As Integer
                Get
                    Return distanceValue
                End Get
            End Property

            Friend Function TryNext() As Boolean
                If state = 0 Then
                    state = 1
                    Return True
                End If
                If state <> 1 Then
                    Return False
                End If
                ' The candidate's slot is found from its distance back from the counter. Adding
                ' that slot's link gives the next older candidate, and the walk ends at a 0 link
                ' or past windowSize.
                Dim link As UShort = owner.links((owner.currentPosition - distanceValue) Mod owner.windowSize)
                If link <> 0 Then
                    distanceValue += link
                    If distanceValue <= owner.windowSize Then
                        Return True
                    End If
                End If
                state = 2
                Return False
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Fixed-size buffer of the newest input, with Count valid bytes at its front. Append relies on
    ''' the caller to leave room, which Tokenize does by sliding first.
    ''' </summary>
    Private NotInheritable Class SlidingWindow
        Private capacityValue As Integer
        Private buffer As Byte()
        Private countValue As Integer

        Public Sub New(size As Integer)
            capacityValue = size
            buffer = New Byte(size - 1) {}
            countValue = 0
        End Sub

        Public ReadOnly Property Data As Byte()
            Get
                Return buffer
            End Get
        End Property

        Public ReadOnly Property Capacity As Integer
            Get
                Return capacityValue
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return countValue
            End Get
        End Property

        Public Sub Append(source As Byte(), offset As Integer, length As Integer)
            Array.Copy(source, offset, buffer, countValue, length)
            countValue += length
        End Sub

        ''' <summary>
        ''' Drops the first shift bytes and moves the rest to the front, so every index into the
        ''' window falls by shift.
        ''' </summary>
        Public Sub Slide(shift As Integer)
            Array.Copy(buffer, shift, buffer, 0, Count - shift)
            countValue -= shift
        End Sub
    End Class

    ''' <summary>
    ''' Block tokens stored as boxed 16-bit values. A literal is one symbol. A match is four symbols
    ''' (length code, length extra value, distance code, distance extra value) plus two extra-bit
    ''' widths in ExtraBits. End-of-block is symbol 256, and ByteCount counts the input bytes
    ''' covered.
    ''' </summary>
    Private NotInheritable Class TokenBuffer
        Friend ByteCount As Integer
        Friend Symbols As New ArrayList()
        Friend ExtraBits As New ArrayList()

        Public Sub New()
        End Sub

        Public Sub AddLiteral(value As Byte)
            Symbols.Add(CUShort(value))
            ByteCount += 1
        End Sub

        ''' <summary>
        ''' Accepts only the Deflate ranges: distance 1 to 32768 and length 3 to 258. The Huffman
        ''' helpers split each into a code and an extra value of the stated width.
        ''' </summary>
        Public Sub AddMatch(distance As Integer, matchLength As Integer)
            If distance < 1 OrElse distance > 32768 Then
                Throw New ArgumentOutOfRangeException()
            End If
            If matchLength < 3 OrElse matchLength > 258 Then
                Throw New ArgumentOutOfRangeException()
            End If
            Dim lengthCode As Integer
            Dim lengthExtra As Integer
            Dim lengthExtraBits As Integer
            Huffman.GetLengthCode(matchLength, lengthCode, lengthExtra, lengthExtraBits)
            Dim distanceCode As Integer
            Dim distanceExtra As Integer
            Dim distanceExtraBits As Integer
            Huffman.GetDistanceCode(distance, distanceCode, distanceExtra, distanceExtraBits)
            Symbols.Add(CUShort(lengthCode))
            Symbols.Add(CUShort(lengthExtra))
            ExtraBits.Add(CByte(lengthExtraBits))
            Symbols.Add(CUShort(distanceCode))
            Symbols.Add(CUShort(distanceExtra))
            ExtraBits.Add(CByte(distanceExtraBits))
            ByteCount += matchLength
        End Sub

        Friend Sub AddEndOfBlock()
            Symbols.Add(CUShort(256))
        End Sub
    End Class

    ''' <summary>
    ''' Packs bits low bit first into bytes. Between calls, fewer than 8 bits wait in bitBuffer, and
    ''' bitCount says how many.
    ''' </summary>
    Private NotInheritable Class BitWriter
        Private bitBuffer As UInteger
        Private bitCount As Integer
        Private target As Stream

        Friend Sub New(output As Stream)
            target = output
        End Sub

        Friend ReadOnly Property OutputStream As Stream
            Get
                Return target
            End Get
        End Property

        ''' <summary>
        ''' Bits left in the pending byte, 0 when aligned; bitCount 3 gives 29 mod 8 = 5.
        ''' </summary>
        Friend ReadOnly Property AlignmentBits As Integer
            Get
                Return (32 - bitCount) Mod 8
            End Get
        End Property

        Friend Sub WriteBit(value As Boolean)
            WriteBits(If(value, 1, 0), 1)
        End Sub

        ''' <summary>
        ''' value is not masked, so it must fit in count bits or its high bits would overwrite the
        ''' following fields. With at most 7 pending bits and fields of at most 16 bits here, the
        ''' sum stays within the 32-bit buffer.
        ''' </summary>
        Friend Sub WriteBits(value As Integer, count As Integer)
            Dim bits As UInteger = bitBuffer Or (CUInt(value) << bitCount)
            Dim total As Integer = bitCount + count
            While total >= 8
                OutputStream.WriteByte(CByte(bits And 255UI))
                bits >>= 8
                total -= 8
            End While
            bitBuffer = bits
            bitCount = total
        End Sub

        ''' <summary>
        ''' Reverses the low count bits, so code 110 of length 3 becomes 011 and WriteBits sends the
        ''' code's top bit first.
        ''' </summary>
        Friend Sub WriteReversedBits(value As Integer, count As Integer)
            Dim reversed As Integer = 0
            For i As Integer = count - 1 To 0 Step -1
                reversed <<= 1
                reversed = reversed Or (value And 1)
                value >>= 1
            Next
            WriteBits(reversed, count)
        End Sub

        ''' <summary>
        ''' Pads the pending byte with zero bits and writes it; nothing happens when already
        ''' aligned.
        ''' </summary>
        Friend Sub AlignToByte()
            If bitCount > 0 Then
                OutputStream.WriteByte(CByte(bitBuffer And 255UI))
                bitBuffer = 0UI
                bitCount = 0
            End If
        End Sub
    End Class
End Class
