''' <summary>
''' Reads a campaign's objective entry (.obj): an Int16 objective count, an Int32 uncompressed
''' size and an Int32 compressed size, then the LZSS data from byte 10, which holds the
''' Objective records one after the other. The records must fill the data exactly: one that
''' runs past it, or data left over, throws, so a wrong sub-version shows as an exception.
''' </summary>
Public Class ObjFile

    Public objectives() As Objective
    Public numObjectives As Short

    Protected Sub New()
    End Sub

    Public Sub New(ByVal contents() As Byte, ByVal version As Integer, ByVal subVer As Integer)
        Dim offset As Integer = 0
        numObjectives = BitConverter.ToInt16(contents, offset) : offset += 2
        Dim uncompressedSize As Integer = BitConverter.ToInt32(contents, offset) : offset += 4
        Dim compressedSize As Integer = BitConverter.ToInt32(contents, offset) : offset += 4

        Dim packed(compressedSize - 1) As Byte
        Array.Copy(contents, 10, packed, 0, compressedSize)
        Dim bytes As Byte() = Lzss.Codec.Decompress(packed, uncompressedSize)

        ' A count of 0 gives an empty array.
        ReDim objectives(numObjectives - 1)
        Dim dp As Integer = 0
        For i = 0 To numObjectives - 1
            objectives(i) = New Objective(bytes, dp, version, subVer)
        Next
        If dp <> bytes.Length Then
            Throw New System.IO.InvalidDataException("The objective records end at byte " & dp & " of " & bytes.Length & ".")
        End If
    End Sub

End Class
