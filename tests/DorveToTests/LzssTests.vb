Imports Xunit

Public Class LzssTests
    ''' <summary>
    ''' Compress then Decompress gives the input back; Decompress returns exactly the asked size
    ''' even from the one-byte-longer buffer the planner hands it.
    ''' </summary>
    <Fact>
    Public Sub CompressThenDecompress_GivesTheInputBack()
        Dim rnd As New Random(4)
        Dim data(20000) As Byte
        For i = 0 To data.Length - 1
            data(i) = If(i Mod 700 < 350, CByte(i Mod 7), CByte(rnd.Next(256)))
        Next

        Dim packed = Lzss.Codec.Compress(data)
        Dim padded = packed.Concat({CByte(0)}).ToArray()

        Assert.True(packed.Length < data.Length)
        Assert.Equal(data, Lzss.Codec.Decompress(padded, data.Length))
    End Sub
End Class
