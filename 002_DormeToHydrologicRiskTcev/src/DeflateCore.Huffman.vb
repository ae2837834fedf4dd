Imports System.IO

Partial Friend NotInheritable Class DeflateCore

    Partial Private NotInheritable Class DeflateEncoder
        Public Sub New(output As Stream)
            outputStreamValue = output
            writer = New BitWriter(output)
            matcher = New LzMatcher()
        End Sub
    End Class

    ''' <summary>
    ''' A code of Length bits whose value Code is read from its most significant bit.
    ''' </summary>
    Private Structure HuffmanCode
        Public Code As Integer
        Public Length As Integer
    End Structure

    ''' <summary>
    ''' Code tables and code-length construction of RFC 1951.
    ''' </summary>
    Private NotInheritable Class Huffman
        Private Shared ReadOnly LengthBase As Integer() = {3, 4, 5, 6, 7, 8, 9, 10, 11, 13, 15, 17, 19, 23, 27, 31, 35, 43, 51, 59, 67, 83, 99, 115, 131, 163, 195, 227, 258}
        Private Shared ReadOnly LengthExtra As Integer() = {0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 1, 1, 2, 2, 2, 2, 3, 3, 3, 3, 4, 4, 4, 4, 5, 5, 5, 5, 0}
        Private Shared ReadOnly DistanceBase As Integer() = {1, 2, 3, 4, 5, 7, 9, 13, 17, 25, 33, 49, 65, 97, 129, 193, 257, 385, 513, 769, 1025, 1537, 2049, 3073, 4097, 6145, 8193, 12289, 16385, 24577}
        Private Shared ReadOnly DistanceExtra As Integer() = {0, 0, 0, 0, 1, 1, 2, 2, 3, 3, 4, 4, 5, 5, 6, 6, 7, 7, 8, 8, 9, 9, 10, 10, 11, 11, 12, 12, 13, 13}
        Private Shared ReadOnly FixedLiteralLengths As Integer() = FixedLengths()

        Public Shared ReadOnly CodeLengthOrder As Integer() = {16, 17, 18, 0, 8, 7, 9, 6, 10, 5, 11, 4, 12, 3, 13, 2, 14, 1, 15}
        Public Shared ReadOnly FixedLiteralCodes As HuffmanCode() = CreateCodes(FixedLiteralLengths)
        Public Shared ReadOnly FixedDistanceCodes As HuffmanCode() = CreateCodes(Enumerable.Repeat(5, 30).ToArray())

        Private Shared Function FixedLengths() As Integer()
            Dim lengths As Integer() = New Integer(287) {}
            For i As Integer = 0 To 287
                lengths(i) = If(i < 144, 8, If(i < 256, 9, If(i < 280, 7, 8)))
            Next
            Return lengths
        End Function

        Public Shared Sub GetLengthCode(length As Integer, ByRef code As Integer, ByRef extra As Integer, ByRef extraBits As Integer)
            Dim i As Integer = LengthBase.Length - 1
            While LengthBase(i) > length
                i -= 1
            End While
            code = 257 + i
            extra = length - LengthBase(i)
            extraBits = LengthExtra(i)
        End Sub

        Public Shared Sub GetDistanceCode(distance As Integer, ByRef code As Integer, ByRef extra As Integer, ByRef extraBits As Integer)
            Dim i As Integer = DistanceBase.Length - 1
            While DistanceBase(i) > distance
                i -= 1
            End While
            code = i
            extra = distance - DistanceBase(i)
            extraBits = DistanceExtra(i)
        End Sub

        Public Shared Function CodeLengthExtraBits(symbol As Integer) As Integer
            Select Case symbol
                Case 16 : Return 2
                Case 17 : Return 3
                Case 18 : Return 7
                Case Else : Return 0
            End Select
        End Function

        Public Shared Function ComputeCodeLengths(counts As Integer()) As Integer()
            Return ComputeLimitedCodeLengths(counts, 15)
        End Function

        ''' <summary>
        ''' Huffman code lengths of at most maxBits. Counts are halved until the tree fits. At least
        ''' two symbols always get a code, so that every code is complete as inflaters require.
        ''' </summary>
        Public Shared Function ComputeLimitedCodeLengths(counts As Integer(), maxBits As Integer) As Integer()
            Dim weights As Integer() = CType(counts.Clone(), Integer())
            Dim used As Integer = weights.Count(Function(w) w > 0)
            For i As Integer = 0 To weights.Length - 1
                If used >= 2 Then Exit For
                If weights(i) = 0 Then
                    weights(i) = 1
                    used += 1
                End If
            Next
            Do
                Dim lengths As Integer() = BuildLengths(weights)
                If lengths.Max() <= maxBits Then Return lengths
                For i As Integer = 0 To weights.Length - 1
                    weights(i) = (weights(i) + 1) \ 2
                Next
            Loop
        End Function

        Private Shared Function BuildLengths(weights As Integer()) As Integer()
            Dim parent As New List(Of Integer)
            Dim nodeWeight As New List(Of Long)
            Dim active As New List(Of Integer)
            Dim leafNode As Integer() = Enumerable.Repeat(-1, weights.Length).ToArray()
            For i As Integer = 0 To weights.Length - 1
                If weights(i) > 0 Then
                    leafNode(i) = nodeWeight.Count
                    active.Add(nodeWeight.Count)
                    nodeWeight.Add(weights(i))
                    parent.Add(-1)
                End If
            Next
            While active.Count > 1
                active.Sort(Function(a, b) nodeWeight(a).CompareTo(nodeWeight(b)))
                Dim joined As Integer = nodeWeight.Count
                nodeWeight.Add(nodeWeight(active(0)) + nodeWeight(active(1)))
                parent.Add(-1)
                parent(active(0)) = joined
                parent(active(1)) = joined
                active.RemoveRange(0, 2)
                active.Add(joined)
            End While
            Dim lengths As Integer() = New Integer(weights.Length - 1) {}
            For i As Integer = 0 To weights.Length - 1
                Dim node As Integer = leafNode(i)
                If node >= 0 Then
                    While parent(node) >= 0
                        lengths(i) += 1
                        node = parent(node)
                    End While
                End If
            Next
            Return lengths
        End Function

        ''' <summary>
        ''' Canonical codes: shorter codes first, and within a length in symbol order.
        ''' </summary>
        Public Shared Function CreateCodes(lengths As Integer()) As HuffmanCode()
            Dim lengthCount As Integer() = New Integer(16) {}
            For Each length As Integer In lengths
                If length > 0 Then lengthCount(length) += 1
            Next
            Dim nextCode As Integer() = New Integer(16) {}
            Dim code As Integer = 0
            For bits As Integer = 1 To 16
                code = (code + lengthCount(bits - 1)) << 1
                nextCode(bits) = code
            Next
            Dim codes As HuffmanCode() = New HuffmanCode(lengths.Length - 1) {}
            For i As Integer = 0 To lengths.Length - 1
                If lengths(i) > 0 Then
                    codes(i).Code = nextCode(lengths(i))
                    codes(i).Length = lengths(i)
                    nextCode(lengths(i)) += 1
                End If
            Next
            Return codes
        End Function

        Public Shared Function CountEncodedBits(lengths As Integer(), counts As Integer()) As Integer
            Dim total As Integer = 0
            For i As Integer = 0 To lengths.Length - 1
                total += lengths(i) * counts(i)
            Next
            Return total
        End Function

        Public Shared Function CountFixedBits(literalCounts As Integer(), distanceCounts As Integer()) As Integer
            Return CountEncodedBits(FixedLiteralLengths.Take(literalCounts.Length).ToArray(), literalCounts) + 5 * distanceCounts.Sum()
        End Function

        ''' <summary>
        ''' Run-length codes a sequence of code lengths with the symbols 0 to 18. Each 16, 17 or 18
        ''' is followed by its repeat value, to be sent in CodeLengthExtraBits bits.
        ''' </summary>
        Public Shared Function EncodeCodeLengths(lengths As Integer(), start As Integer, count As Integer) As Integer()
            Dim result As New List(Of Integer)
            Dim i As Integer = start
            Dim last As Integer = start + count
            While i < last
                Dim current As Integer = lengths(i)
                Dim run As Integer = 1
                While i + run < last AndAlso lengths(i + run) = current
                    run += 1
                End While
                i += run
                If current = 0 Then
                    While run >= 11
                        Dim part As Integer = Math.Min(run, 138)
                        result.Add(18) : result.Add(part - 11)
                        run -= part
                    End While
                    If run >= 3 Then
                        result.Add(17) : result.Add(run - 3)
                        run = 0
                    End If
                Else
                    result.Add(current)
                    run -= 1
                    While run >= 3
                        Dim part As Integer = Math.Min(run, 6)
                        result.Add(16) : result.Add(part - 3)
                        run -= part
                    End While
                End If
                For j As Integer = 1 To run
                    result.Add(current)
                Next
            End While
            Return result.ToArray()
        End Function
    End Class

End Class
