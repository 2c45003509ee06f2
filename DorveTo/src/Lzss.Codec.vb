Namespace Lzss

    ''' <summary>
    ''' LZSS codec for the compressed campaign entries, with a 4096-byte window. The data is a
    ''' series of groups: one flag byte, then up to 8 items, one per flag bit from the lowest. A set
    ''' bit is a literal byte; a clear bit is a 2-byte back reference: the low byte and the low
    ''' nibble of the high byte hold the distance back minus 1 (1 to 4096), the high nibble holds
    ''' the length minus 3 (3 to 18).
    ''' </summary>
    Public Class Codec

        Private Const WINDOW_SIZE As Integer = 4096
        Private Const MIN_MATCH As Integer = 3
        Private Const MAX_MATCH As Integer = 18
        Private Const HASH_SIZE As Integer = 65536

        ''' <summary>
        ''' Decodes data until size bytes are out and returns exactly size bytes. Bytes after that
        ''' point are ignored; data that ends early, or a reference before the start, throws.
        ''' </summary>
        Public Shared Function Decompress(ByVal data() As Byte, ByVal size As Integer) As Byte()
            Dim output(size - 1) As Byte
            Dim outPos As Integer = 0
            Dim inPos As Integer = 0

            While outPos < size
                Dim flags As Integer = data(inPos) : inPos += 1
                For bit = 0 To 7
                    If outPos >= size Then Exit For
                    If (flags And (1 << bit)) <> 0 Then
                        output(outPos) = data(inPos) : inPos += 1
                        outPos += 1
                    Else
                        Dim lo As Integer = data(inPos)
                        Dim hi As Integer = data(inPos + 1)
                        inPos += 2
                        Dim distance As Integer = (lo Or ((hi And &HF) << 8)) + 1
                        Dim length As Integer = (hi >> 4) + MIN_MATCH
                        Dim src As Integer = outPos - distance
                        If src < 0 Then
                            Throw New System.IO.InvalidDataException("LZSS reference before the start of the data.")
                        End If
                        ' Copied byte by byte, so a reference may overlap the bytes it writes.
                        For k = 0 To length - 1
                            If outPos >= size Then Exit For
                            output(outPos) = output(src + k)
                            outPos += 1
                        Next
                    End If
                Next
            End While

            Return output
        End Function

        ''' <summary>
        ''' Encodes data with the longest match found in the window (greedy), so that
        ''' Decompress(Compress(data), data.Length) gives data back.
        ''' </summary>
        Public Shared Function Compress(ByVal data() As Byte) As Byte()
            Dim output As New System.IO.MemoryStream(data.Length \ 2 + 16)
            Dim head(HASH_SIZE - 1) As Integer
            Dim prev(WINDOW_SIZE - 1) As Integer
            For h = 0 To HASH_SIZE - 1
                head(h) = -1
            Next

            Dim group(16) As Byte
            Dim groupLen As Integer = 1
            Dim itemCount As Integer = 0
            group(0) = 0

            Dim pos As Integer = 0
            While pos < data.Length
                Dim bestLen As Integer = 0
                Dim bestDist As Integer = 0

                If pos + MIN_MATCH <= data.Length Then
                    Dim cand As Integer = head(Hash(data, pos))
                    Dim tries As Integer = 0
                    While cand >= 0 AndAlso pos - cand <= WINDOW_SIZE AndAlso tries < 256
                        Dim maxLen As Integer = Math.Min(MAX_MATCH, data.Length - pos)
                        Dim l As Integer = 0
                        While l < maxLen AndAlso data(cand + l) = data(pos + l)
                            l += 1
                        End While
                        If l > bestLen Then
                            bestLen = l
                            bestDist = pos - cand
                            If l = maxLen Then Exit While
                        End If
                        Dim nextCand As Integer = prev(cand Mod WINDOW_SIZE)
                        If nextCand >= cand Then Exit While
                        cand = nextCand
                        tries += 1
                    End While
                End If

                Dim advance As Integer
                If bestLen >= MIN_MATCH Then
                    Dim code As Integer = bestDist - 1
                    group(groupLen) = CByte(code And &HFF)
                    group(groupLen + 1) = CByte(((code >> 8) And &HF) Or ((bestLen - MIN_MATCH) << 4))
                    groupLen += 2
                    advance = bestLen
                Else
                    group(0) = group(0) Or CByte(1 << itemCount)
                    group(groupLen) = data(pos)
                    groupLen += 1
                    advance = 1
                End If

                For k = 0 To advance - 1
                    If pos + MIN_MATCH <= data.Length Then
                        Dim h As Integer = Hash(data, pos)
                        prev(pos Mod WINDOW_SIZE) = head(h)
                        head(h) = pos
                    End If
                    pos += 1
                Next

                itemCount += 1
                If itemCount = 8 Then
                    output.Write(group, 0, groupLen)
                    group(0) = 0
                    groupLen = 1
                    itemCount = 0
                End If
            End While

            If itemCount > 0 Then
                output.Write(group, 0, groupLen)
            End If

            Return output.ToArray()
        End Function

        Private Shared Function Hash(ByVal data() As Byte, ByVal pos As Integer) As Integer
            Return ((CInt(data(pos)) << 8) Xor (CInt(data(pos + 1)) << 4) Xor data(pos + 2)) And (HASH_SIZE - 1)
        End Function

    End Class

End Namespace
