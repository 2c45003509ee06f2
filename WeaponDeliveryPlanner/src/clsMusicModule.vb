Imports System.IO
Imports System.Media

''' <summary>
''' Plays one .wav file (the threat tones from the program's TWI folder when the simulator is not found). The caller
''' sets fileName, calls Play, and may wait for the end by polling GetTimeRemaininginMS until it returns 0.
''' </summary>
Public Class clsMusicModule
    Public fileName As String = ""
    Private Player As SoundPlayer
    ' The moment the sound started by Play ends.
    Private dtmEnd As DateTime = DateTime.Now

    Public Sub Play()
        Player = New SoundPlayer(fileName)
        Player.Play()
        dtmEnd = DateTime.Now.AddMilliseconds(LengthInMS(fileName))
    End Sub

    ''' <summary>
    ''' Milliseconds the sound started by Play still plays, 0 once it has ended.
    ''' </summary>
    Public Function GetTimeRemaininginMS() As Long
        Dim dblLeft As Double = (dtmEnd - DateTime.Now).TotalMilliseconds
        If dblLeft <= 0 Then Return 0
        Return CLng(Math.Ceiling(dblLeft))
    End Function

    ''' <summary>
    ''' Play time of a PCM .wav: the bytes of its "data" chunk over the bytes per second given in its "fmt " chunk.
    ''' </summary>
    Private Function LengthInMS(ByVal strFile As String) As Double
        Dim intBytesPerSec As Integer = 0
        Using br As New BinaryReader(File.OpenRead(strFile))
            br.ReadBytes(12) ' "RIFF", file size, "WAVE"
            Do While br.BaseStream.Position + 8 <= br.BaseStream.Length
                Dim strChunk As String = System.Text.Encoding.ASCII.GetString(br.ReadBytes(4))
                Dim intSize As Integer = br.ReadInt32
                If strChunk = "data" AndAlso intBytesPerSec > 0 Then
                    Return intSize * 1000.0 / intBytesPerSec
                End If
                Dim bytChunk As Byte() = br.ReadBytes(intSize + (intSize And 1))
                If strChunk = "fmt " Then
                    intBytesPerSec = BitConverter.ToInt32(bytChunk, 8)
                End If
            Loop
        End Using
        Return 0
    End Function
End Class
