' Plays short sound effects and shuffled background music through the native BASS audio library.
' The constructor initialises the default output device, and Dispose frees the loaded samples,
' stops the music and then releases the library. AddSound loads a sample under the next integer
' key, which PlaySound then plays. PlayMusic starts a background thread that plays every mp3 and
' ogg in the Music folder in random order. StopMusic stops that thread through the shared
' booAbortMusic flag and waits for it to exit.
Imports System.IO

Public Class Audio
    Implements IDisposable
    Private Declare Ansi Function BASS_Init Lib "bass.dll" (ByVal device As Integer, ByVal freq As UInteger, ByVal flags As UInteger, ByVal win As IntPtr, ByVal clsid As UInteger) As Boolean
    Private Declare Ansi Function BASS_Free Lib "bass.dll" () As Boolean
    Private Declare Ansi Function BASS_ChannelStop Lib "bass.dll" (ByVal handle As IntPtr) As Boolean
    Private Declare Ansi Function BASS_ChannelGetLength Lib "bass.dll" (ByVal handle As IntPtr, ByVal mode As Integer) As Integer
    Private Declare Ansi Function BASS_StreamFree Lib "bass.dll" (ByVal handle As IntPtr) As Boolean
    Private Declare Ansi Function BASS_ChannelGetPosition Lib "bass.dll" (ByVal handle As IntPtr, ByVal mode As Integer) As Integer
    Private Declare Ansi Function BASS_ChannelPlay Lib "bass.dll" (ByVal handle As IntPtr, ByVal restart As Boolean) As Boolean
    Private Declare Ansi Function BASS_SetVolume Lib "bass.dll" (ByVal volume As Single) As Boolean
    Private Declare Ansi Function BASS_StreamCreateFile Lib "bass.dll" (ByVal mem As Boolean, ByVal file As String, ByVal offset As UInteger, ByVal offsethigh As UInteger, ByVal length As UInteger, ByVal lengthhigh As UInteger, ByVal flags As UInteger) As IntPtr
    Private Declare Ansi Function BASS_SampleLoad Lib "bass.dll" (ByVal mem As Boolean, ByVal file As String, ByVal offset As UInteger, ByVal offsethigh As UInteger, ByVal length As UInteger, ByVal max As UInteger, ByVal flags As UInteger) As IntPtr
    Private Declare Ansi Function BASS_SampleFree Lib "bass.dll" (ByVal handle As IntPtr) As Boolean
    Private Declare Ansi Function BASS_SampleGetChannel Lib "bass.dll" (ByVal handle As IntPtr, ByVal onlynew As Boolean) As IntPtr
    Private Declare Ansi Function BASS_SampleStop Lib "bass.dll" (ByVal handle As IntPtr) As Boolean
    Private Const BASS_POS_BYTE As UInteger = 0
    Private Const BASS_DEVICE_DEFAULT As UInteger = 2
    Private Const MUSICDIR As String = "Music"
    Private Const SOUNDDIR As String = "Sound"
    Private booAbortMusic As Boolean
    Private t As Threading.Thread
    Private dSounds As New Dictionary(Of Integer, IntPtr)
    Public Sub New()
        ' Device -1 selects the system's default output, at a 44100 Hz mix rate.
        BASS_Init(-1, 44100, BASS_DEVICE_DEFAULT, IntPtr.Zero, 0)
    End Sub
    Public Sub AddSound(fName As String)
        ' Keys follow the order of adding: the first sound gets key 1, the second key 2, and so
        ' on. The max argument of 5 allows up to five overlapping playbacks of one sample.
        dSounds.Add(dSounds.Count + 1, BASS_SampleLoad(False, fName, 0, 0, 0, 5, 0))
    End Sub
    Public Sub PlaySound(Key As Integer)
        ' An unknown key makes the dictionary lookup throw KeyNotFoundException.
        BASS_ChannelPlay(BASS_SampleGetChannel(dSounds(Key), False), False)
    End Sub
    Public Sub PlayMusic()
        ' Joining any running music thread first ensures only one thread plays at a time. The flag
        ' is cleared only afterwards, so the new thread does not see the old stop request.
        StopMusic()
        booAbortMusic = False
        t = New Threading.Thread(AddressOf MusicThread)
        t.Name = "BackgroundMusic"
        t.IsBackground = True
        t.Start()
    End Sub
    Public Sub StopMusic()
        booAbortMusic = True
        If t IsNot Nothing AndAlso t.IsAlive Then
            ' Waits until the music thread notices the stop request at its next poll and exits.
            t.Join()
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each d As KeyValuePair(Of Integer, IntPtr) In dSounds
            BASS_SampleFree(d.Value)
        Next
        StopMusic()
        ' The library is released last, after the music thread has exited, because that thread
        ' also calls into it.
        BASS_Free()
    End Sub
    ''' <summary>
    ''' This empties the caller's list. Each pass takes a random element from the items that remain,
    ''' so every item appears exactly once. For three items, the first pick is an index from 0 to 2,
    ''' the second from 0 to 1, and the last is forced.
    ''' </summary>
    Private Function Shuffle(strTempList As List(Of String)) As List(Of String)
        Dim r As New Random
        Dim intTempRandom As Integer
        Dim lstTemp As New List(Of String)
        For i = 1 To strTempList.Count
            intTempRandom = r.Next(0, strTempList.Count)
            lstTemp.Add(strTempList(intTempRandom))
            strTempList.RemoveAt(intTempRandom)
        Next

        Return lstTemp
    End Function
    Private Sub MusicThread()
        Dim fd As Long
        Dim musicList As List(Of String)
        Dim str1 As String = String.Format("{0}\{1}\", Application.StartupPath, MUSICDIR)
        ' With no Music folder, the thread ends quietly without playing anything.
        If Not Directory.Exists(str1) Then
            Exit Sub
        End If
        Dim m As IntPtr
        musicList = New List(Of String)
        musicList.AddRange(Directory.GetFiles(str1, "*.mp3"))
        musicList.AddRange(Directory.GetFiles(str1, "*.ogg"))
        musicList = Shuffle(musicList)
        For i = 0 To musicList.Count - 1
            m = BASS_StreamCreateFile(False, musicList(i), 0, 0, 0, 0, 0)
            ' Mode 0 is BASS_POS_BYTE, so the length is in bytes, the same unit the position loop
            ' compares against.
            fd = BASS_ChannelGetLength(m, 0)
            'Get length of song and can poll for UI display
            If booAbortMusic Then
                BASS_StreamFree(m)
                Exit For
            End If
            If m <> IntPtr.Zero Then ' <<=== success
                ' BASS_SetVolume sets the output's overall volume, not only this stream's.
                BASS_SetVolume(0.5)
                BASS_ChannelPlay(m, False)
                ' The position is checked once a second, so the song ends on reaching its byte
                ' length. A stop request can take up to about a second to be noticed.
                Do While BASS_ChannelGetPosition(m, 0) <> fd And Not booAbortMusic
                    System.Threading.Thread.Sleep(1000)
                Loop
            End If
            BASS_StreamFree(m)
            If booAbortMusic Then
                Exit For
            End If
        Next
        BASS_ChannelStop(m)
    End Sub
End Class
