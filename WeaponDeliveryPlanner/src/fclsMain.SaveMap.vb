Option Strict Off
Option Explicit On
Imports System.Drawing.Imaging
Imports System.IO
Imports DorveTo
Imports DorveTo.F4Structs

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Variables Dangerous "
#End Region

#Region " Variables Dangerous Public"

#End Region

#Region " Save Map "
    ''' <summary>
    ''' Returns the saved path only when a save succeeds. It returns "" on dialog cancel,
    ''' unsupported extension or error.
    ''' </summary>
    Public Function SaveMap(ByVal Location As Boolean) As String

        Dim fName As String = ""

        If cntDataCard.lblCallsign1.Text = "" Then
            ' fName stays empty on this path. Without the dialog the extension check then fails,
            ' and "" is returned.
            Me.sfdMAP.FileName = ProgramPath & "\SavedMaps\MAP"
        Else
            Me.cntDataCard.MissionDir = ProgramPath & "\DataCards\" & cntDataCard.strMission
            Me.cntDataCard.PackageDir = Me.cntDataCard.MissionDir & "\" & SelPackageName
            Me.cntDataCard.FlightDir = Me.cntDataCard.PackageDir & "\" & cntDataCard.lblCallsign1.Text
            ' Each folder lies inside the previous one. Creation errors are ignored here, so a
            ' failure only shows up when the save fails.
            If Not Directory.Exists(Me.cntDataCard.MissionDir) Then
                Try
                    Directory.CreateDirectory(Me.cntDataCard.MissionDir)
                Catch ex As Exception
                End Try
            End If
            If Not Directory.Exists(Me.cntDataCard.PackageDir) Then
                Try
                    Directory.CreateDirectory(Me.cntDataCard.PackageDir)
                Catch ex As Exception
                End Try
            End If
            If Not Directory.Exists(Me.cntDataCard.FlightDir) Then
                Try
                    Directory.CreateDirectory(Me.cntDataCard.FlightDir)
                Catch ex As Exception
                End Try
            End If
            Me.sfdMAP.InitialDirectory = Me.cntDataCard.FlightDir
            Me.sfdMAP.FileName = Me.cntDataCard.FlightDir & "\" & cntDataCard.lblCallsign1.Text & "_Map.jpg"
            fName = Me.cntDataCard.FlightDir & "\" & cntDataCard.lblCallsign1.Text & "_Map.jpg"
        End If

        If Location Then
            Dim Result As DialogResult

            sfdMAP.Title = "Save Map"
            sfdMAP.Filter = "(*.jpg)|*.jpg|(*.png)|*.png"
            Result = sfdMAP.ShowDialog()
            If Result = Windows.Forms.DialogResult.OK Then
                fName = sfdMAP.FileName
            Else
                Return ""
            End If
        End If

        ' The comparisons are case-sensitive: only lowercase ".bmp", ".jpg" and ".png" are saved.
        ' Any other extension returns "".
        Dim sAns As String = IO.Path.GetExtension(fName)

        Dim myBitmap As System.Drawing.Bitmap

        Try
            myBitmap = CreateSaveMap()

            If Not IsNothing(myBitmap) Then
                If sAns = ".bmp" Then
                    myBitmap.Save(fName, System.Drawing.Imaging.ImageFormat.Bmp)
                    Return fName
                ElseIf sAns = ".jpg" Then
                    myBitmap.Save(fName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Return fName
                ElseIf sAns = ".png" Then
                    myBitmap.Save(fName, System.Drawing.Imaging.ImageFormat.Png)
                    Return fName
                Else
                    Return ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error while creating the MAP." & vbCrLf & "MAP not saved.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        MessageBox.Show(fName & " not saved", "Message", MessageBoxButtons.OK)
        Return ""

    End Function

    ''' <summary>
    ''' Same extension rules and return values as the other overload, for a path that is already
    ''' known.
    ''' </summary>
    Public Function SaveMap(ByVal fName As String) As String

        Dim sAns As String = IO.Path.GetExtension(fName)

        Dim myBitmap As System.Drawing.Bitmap

        Try
            myBitmap = CreateSaveMap()

            If Not IsNothing(myBitmap) Then
                If sAns = ".bmp" Then
                    cntDataCard.SaveImage(myBitmap, fName, System.Drawing.Imaging.ImageFormat.Bmp)
                    Return fName
                ElseIf sAns = ".jpg" Then
                    cntDataCard.SaveImage(myBitmap, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Return fName
                ElseIf sAns = ".png" Then
                    cntDataCard.SaveImage(myBitmap, fName, System.Drawing.Imaging.ImageFormat.Png)
                    Return fName
                Else
                    Return ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error while creating the MAP." & vbCrLf & "MAP not saved.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        MessageBox.Show(fName & " not saved", "Message", MessageBoxButtons.OK)
        Return ""

    End Function

    Public Function CreateSaveMap() As Bitmap

        If cntMap.Image Is Nothing Then
            Return Nothing
        End If

        Dim rect As Rectangle
        Dim SaveMap As Bitmap
        Dim DiffX As Double

        'Calculate the difference between the size of the current map and the size of the resized map for the save
        DiffX = (cntMap.Width / bitThrMap.Width)

        Dim iH As Integer
        Dim iW As Integer

        Dim Orig As New Point(Me.cntMap.Origin.X, Me.cntMap.Origin.Y)
        Dim ZoomFactor As Double = Me.cntMap.ZoomFactor
        Dim ZStretch As Double = ZoomFactor / DiffX
        ' ScaleFactor = DiffX / ZoomFactor. With DiffX 0.5 and zoom 2 it is 0.25, so a
        ' 4096-pixel-wide image gives a 1024-pixel crop.
        Dim ScaleFactor As Double = 1 / ZStretch

        ' With Option Strict Off the Double is rounded to Integer, using banker's rounding.
        iW = (Me.cntMap.Image.Width * ScaleFactor)
        ' The height goes by the control's own: font scaling (as under Mono) can leave it not square.
        iH = (Me.cntMap.Image.Height * ScaleFactor * Me.cntMap.Height / Me.cntMap.Width)

        'Use a try statement and return value in case the system is out of resources during the save operation.
        Try
            ' Working on a copy leaves the control's image untouched and gives a Bitmap that Clone
            ' can be called on.
            Dim bMap As New Bitmap(cntMap.Image)
            rect = New Rectangle(Orig.X, Orig.Y, iW, iH)
            Dim format As PixelFormat = bMap.PixelFormat
            Dim imgDest As Bitmap
            ' A rectangle that reaches outside the image makes Clone throw. The Catch then returns
            ' Nothing.
            imgDest = bMap.Clone(rect, format)
            ' This independent copy lets both intermediate bitmaps be disposed.
            SaveMap = New Bitmap(imgDest, iW, iH)
            bMap.Dispose()
            imgDest.Dispose()
        Catch ex As Exception
            Return Nothing
        End Try

        Return SaveMap

    End Function
#End Region

    'Saves the BullsEye coordinates into the te file.
    'Input: no
    'Output: no
    Private Sub SaveTE()

        'TeFile contains the complete path of the te file
        Dim fName As String = TeFile
        Dim fi As New FileInfo(fName)
        ' VB array bounds are upper bounds, so this allocates exactly fi.Length bytes.
        Dim Buff(fi.Length - 1) As Byte
        Dim Offset As Integer

        'The te file is read
        Using infile As New FileStream(fName, FileMode.Open)
            infile.Seek(0, SeekOrigin.Begin)
            infile.Read(Buff, 0, Buff.Length)
            infile.Close()
        End Using

        Dim utFiles As Integer
        Dim stcHeader As Integer

        If Buff.Length < 4 Then
            Exit Sub
        End If

        stcHeader = BitConverter.ToInt32(Buff, 0)
        Offset = stcHeader

        ' The first Int32 is the offset of the directory, which begins with a 4-byte file count.
        If Offset < 0 OrElse Offset > Buff.Length - 4 Then
            Exit Sub
        End If

        utFiles = BitConverter.ToInt32(Buff, Offset)
        Offset = Offset + 4

        Dim CmpBuff(-1) As Byte
        Dim utBuff(-1) As Byte

        'Cycles through all the files in the te file. Besides we make sure that all the variables are initialized for the run
        For n = 0 To utFiles - 1

            Dim FileNameLen As Byte
            Dim CampFileName As String
            Dim uncS As UInt32
            Dim enuncS As UInt32

            If Offset >= Buff.Length Then
                Exit Sub
            End If

            FileNameLen = Buff(Offset)
            Offset = Offset + 1

            ' CLng stops the sum from overflowing Integer. The 8 covers the two UInt32 fields
            ' after the name.
            If CLng(Offset) + FileNameLen + 8 > Buff.Length Then
                Exit Sub
            End If

            CampFileName = System.Text.Encoding.Default.GetString(Buff, Offset, FileNameLen)
            Offset = Offset + FileNameLen

            enuncS = BitConverter.ToUInt32(Buff, Offset)
            Offset = Offset + 4
            uncS = BitConverter.ToUInt32(Buff, Offset)
            Offset = Offset + 4

            'fiTeFile is the file info of the campaign within the te file
            Dim fiTeFile As New FileInfo(CampFileName)

            If fiTeFile.Extension.ToUpperInvariant = ".CMP" Then ' Is it a .cmp file? 
                Dim cmpSize As Integer
                Dim ucmpSize As Integer
                Dim TmpOffset As Integer
                Dim FileOffset As Integer

                ' The entry's first 4-byte field is used as the offset of this file's data block.
                ' That block starts with two Int32 sizes, so 8 bytes must remain after it.
                If CLng(enuncS) > CLng(Buff.Length) - 8 Then
                    Exit Sub
                End If

                FileOffset = CInt(enuncS)
                TmpOffset = FileOffset

                cmpSize = BitConverter.ToInt32(Buff, FileOffset)
                FileOffset = FileOffset + 4
                ucmpSize = BitConverter.ToInt32(Buff, FileOffset)
                FileOffset = FileOffset + 4

                If cmpSize < 0 OrElse cmpSize > Buff.Length - FileOffset OrElse ucmpSize < 0 Then
                    Exit Sub
                End If

                ReDim CmpBuff(cmpSize)
                'CmpBuff is initialized and Buff is copied to CmpBuff
                Array.Copy(Buff, FileOffset, CmpBuff, 0, cmpSize)
                'utBuff contains now the uncompressed file
                utBuff = Lzss.Codec.Decompress(CmpBuff, ucmpSize)

                ' Offsets 1946 to 1949 are patched below, so anything shorter than 1950 bytes is
                ' left alone.
                If utBuff Is Nothing OrElse utBuff.Length < 1950 Then
                    Exit Sub
                End If

                Dim fbasX(2) As Byte
                Dim fbasY(2) As Byte

                'Get current BE values from the campaign table
                fbasX = BitConverter.GetBytes(CampaignTable(0).BullseyeX)
                fbasY = BitConverter.GetBytes(CampaignTable(0).BullseyeY)

                'Copy current BE X cooordinate into the file
                utBuff(1946) = fbasX(0)
                utBuff(1947) = fbasX(1)

                'Copy current BE y cooordinate into the file
                utBuff(1948) = fbasY(0)
                utBuff(1949) = fbasY(1)

                'The file is compressed again
                CmpBuff = Lzss.Codec.Compress(utBuff)

                cmpSize = CmpBuff.Length

                ' The buffer is written back at its original length, so the recompressed data plus
                ' its two 4-byte size fields must fit in the entry's own slot (its directory
                ' length), or they would overwrite the entry that follows.
                If CLng(cmpSize) + 8 > CLng(uncS) Then
                    Exit Sub
                End If

                'Get the new file lengths
                Dim cmpSizeB(4) As Byte
                Dim ucmpSizeB(4) As Byte

                'Get the compressed length
                cmpSizeB = BitConverter.GetBytes(cmpSize)
                'Get the uncompressed length
                ucmpSizeB = BitConverter.GetBytes(ucmpSize)

                'These are the new lenghts
                Array.Copy(cmpSizeB, 0, Buff, TmpOffset, 4)
                Array.Copy(ucmpSizeB, 0, Buff, TmpOffset + 4, 4)
                'This is the new file
                Array.Copy(CmpBuff, 0, Buff, TmpOffset + 8, cmpSize)

            End If

        Next

        'Saves the Buff in the te file. The original te file is replaced
        Try
            ' FileMode.Open overwrites in place without truncating. This works because Buff always
            ' has the length the file had when it was read.
            Using outfile As New FileStream(fName, FileMode.Open)
                outfile.Write(Buff, 0, Buff.Length)
            End Using
            MessageBox.Show("BullsEye saved")
        Catch ex As Exception
            MessageBox.Show("BullsEye not saved", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

End Class
