' Loads text data files into the form's shared fields and arrays, mostly by reading them line by
' line with a FileStream and StreamReader. ReadTdf turns a list of theater files into arrTheaters,
' and ReadStationsIls parses stations+ils.dat under the campaigndir field into arrStatIls and then
' calls PopulateNavaids. ReadPPT fills PPT, then redraws and refreshes the cntDTC control.
' GetSetTileset gets the config lines from ReadBmsCfg and picks out a tileset name. The other
' routines fill FeatureInfoTable, the four pilot number fields from strNames, and the arrStupidThr
' name pairs. Most arrays grow one slot per record with ReDim Preserve.
Option Strict Off
Option Explicit On

Imports DorveTo
Imports MILDial
Imports Database
Imports Database.DatabaseStructs
Imports LzssManaged.vb

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


#Region "Dat and Ini files"

    ''' <summary>
    ''' Reads the TDF list file into arrTdf, one relative path per line. It then opens each listed
    ''' file under strFalconDir\data\ and adds one arrTheaters entry per file that exists. Each
    ''' entry starts with default directories, and key lines in the file override them.
    ''' </summary>
    Sub ReadTdf(ByVal TDF As String)
        Dim result As Integer
        Dim iCount As Integer = 0
        ' Without blnFalconFound there is no install directory to resolve paths against, so
        ' strTdfLoc is cleared and nothing is loaded.
        If blnFalconFound = False Then
            strTdfLoc = ""
            Exit Sub
        End If

        Dim strInput As String
        If System.IO.File.Exists(TDF) = True Then
            Dim strLine As String
            Dim blnReadready As Boolean = False
            ' The loop runs at most twice. A success leaves through Exit Do, and the first
            ' exception arms blnReadready so that the second one shows the message and exits.
            Do
                Dim fileReader As System.IO.FileStream = Nothing
                Try
                    fileReader = New System.IO.FileStream(TDF, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim sr_Input As New System.IO.StreamReader(fileReader)

                    ' arrTdf always keeps one unused slot past the last line read. For a 3-line
                    ' file it ends with length 4, and arrTdf(3) is Nothing.
                    ReDim Preserve arrTdf(0)
                    Do While sr_Input.EndOfStream = False
                        strLine = sr_Input.ReadLine
                        strLine = Replace(strLine, "/", "\")
                        arrTdf(iCount) = strLine
                        iCount = iCount + 1
                        ' Grows the array by one: ReDim to an upper bound equal to the current
                        ' length adds exactly one element.
                        ReDim Preserve arrTdf(arrTdf.Length)
                    Loop
                    fileReader.Flush()
                    fileReader.Close()
                    Exit Do
                Catch e As Exception
                    ' file is in use by another process, 
                    If fileReader IsNot Nothing Then fileReader.Close()
                    ' On the second failed attempt the error is reported and parsing continues
                    ' with whatever arrTdf already holds.
                    If blnReadready = True Then
                        MessageBox.Show("An error has occurred with reading the TDF file! Error: " & e.Message, "Open System",
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Do
                    Else
                        ' When the file cannot be opened, the read is retried once after a second.
                        Threading.Thread.Sleep(1000)
                        blnReadready = True
                    End If
                End Try
            Loop
        Else
            MessageBox.Show("Couldn't find file: " & TDF)
        End If

        Dim iCountTheater As Integer = -1
        Dim strBuffer As String = ""
        Dim strTheater As String = ""
        Dim strValue As String = ""

        'Fill arrTheaters from TDF files
        ReDim Preserve arrTheaters(-1)
        ' The trailing empty arrTdf slot gives a path ending in "\data\", which File.Exists
        ' rejects because it is a directory, so it adds no theater. Listed files that do not exist
        ' are skipped too, so arrTheaters indices need not match arrTdf indices.
        For i = 0 To arrTdf.Length - 1
            strBuffer = strFalconDir & "\data\" & arrTdf(i)
            If System.IO.File.Exists(strBuffer) = True Then
                ReDim Preserve arrTheaters(arrTheaters.Length)
                iCountTheater = iCountTheater + 1
                Dim fileReader As New System.IO.FileStream(strBuffer, IO.FileMode.Open)
                Dim sr_Input As New System.IO.StreamReader(fileReader)

                ' These defaults hold for any key the theater file leaves out. The terrain default
                ' always points to the korea folder.
                arrTheaters(iCountTheater).campaigndir = strFalconDir & "\data\campaign\save\"
                arrTheaters(iCountTheater).objectdir = strFalconDir & "\data\terrdata\objects\"
                arrTheaters(iCountTheater).terraindir = strFalconDir & "\data\Terrdata\korea\terrain\"
                arrTheaters(iCountTheater).artdir = strFalconDir & "\data\art\"

                Try

                    Do While sr_Input.EndOfStream = False
                        strInput = sr_Input.ReadLine


                        ' Lines of length 0 or 1 get an empty key, so they match none of the key
                        ' tests below and are ignored.
                        If strInput.Length > 1 Then
                            strTheater = FirstWordSpace(strInput)
                            result = FirstSpace(strInput)
                            If result <> -1 Then
                                strValue = Mid(strInput, result + 1, strInput.Length)
                            Else
                                strValue = ""
                            End If
                        Else
                            strTheater = ""
                        End If
                        If strTheater = "name" Then
                            arrTheaters(iCountTheater).Name = strValue
                        End If

                        ' The directory keys are made relative to strFalconDir\data\, get
                        ' backslashes, and always end in "\". For example, "campaigndir
                        ' campaign/save" becomes strFalconDir\data\campaign\save\.
                        If strTheater = "campaigndir" Then
                            strValue = Replace(strValue, "/", "\")
                            ' An empty value makes Mid's start position 0, which raises an
                            ' exception that the Catch below reports.
                            If Mid(strValue, strValue.Length, 1) <> "\" Then
                                strValue = strValue & "\"
                            End If
                            arrTheaters(iCountTheater).campaigndir = strFalconDir & "\data\" & strValue
                        End If
                        If strTheater = "objectdir" Then
                            strValue = Replace(strValue, "/", "\")
                            If Mid(strValue, strValue.Length, 1) <> "\" Then
                                strValue = strValue & "\"
                            End If
                            arrTheaters(iCountTheater).objectdir = strFalconDir & "\data\" & strValue
                        End If
                        If strTheater = "terraindir" Then
                            strValue = Replace(strValue, "/", "\")
                            If Mid(strValue, strValue.Length, 1) <> "\" Then
                                strValue = strValue & "\"
                            End If
                            arrTheaters(iCountTheater).terraindir = strFalconDir & "\data\" & strValue
                        End If

                        If strTheater = "artdir" Then
                            strValue = Replace(strValue, "/", "\")
                            If Mid(strValue, strValue.Length, 1) <> "\" Then
                                strValue = strValue & "\"
                            End If
                            ' A theater named exactly "Korea" always uses the base art folder,
                            ' whatever artdir says. For this to apply, the name line must come
                            ' before the artdir line.
                            If arrTheaters(iCountTheater).Name = "Korea" Then
                                strValue = strFalconDir & "\data\art\"
                            Else
                                strValue = strFalconDir & "\data\" & Mid(strInput, result + 1, strInput.Length) & "\"
                            End If
                            arrTheaters(iCountTheater).artdir = strValue
                            ' The existence of resource\campmap.idx decides whether artdir already
                            ' points at the real art folder.
                            Dim fName As String = arrTheaters(iCountTheater).artdir & "resource\campmap.idx"
                            Dim compFolder As String = ""
                            ' compFolder is the last four characters. For "...\Theater\" it is
                            ' "ter\", and for "...\art\" it is "art\".
                            If arrTheaters(iCountTheater).artdir.Length > 4 Then
                                compFolder = Mid(arrTheaters(iCountTheater).artdir, arrTheaters(iCountTheater).artdir.Length - 3, 4)
                            ElseIf arrTheaters(iCountTheater).artdir.Length <= 4 Then
                                compFolder = Mid(arrTheaters(iCountTheater).artdir, arrTheaters(iCountTheater).artdir.Length - 3, 3)
                            End If
                            ' If campmap.idx is missing and the path does not already end in
                            ' "art\", "art\" is appended. For example, strFalconDir\data\Theater\
                            ' becomes strFalconDir\data\Theater\art\.
                            If Not System.IO.File.Exists(fName) Then
                                If arrTheaters(iCountTheater).artdir.Length > 4 Then
                                    If (compFolder <> "art\") Then
                                        arrTheaters(iCountTheater).artdir += "art\"
                                    End If
                                End If
                            End If
                        End If

                        If strTheater = "tileset" Then
                            arrTheaters(iCountTheater).tileset = strValue
                        End If
                    Loop
                    ' strTdfLoc is rewritten for every theater file. Its final value therefore
                    ' reflects only the last existing file, either TDF or "" if that file failed.
                    strTdfLoc = TDF
                Catch e As Exception
                    MessageBox.Show("An error has occurred with reading the TDF file! Error: " & e.Message, "Open System",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    strTdfLoc = ""
                End Try
                fileReader.Flush()
                fileReader.Close()
            End If


        Next
    End Sub

    ''' <summary>
    ''' Parses the whitespace-separated records of stations+ils.dat from the current campaigndir
    ''' into arrStatIls, then rebuilds the navaid data. Run ReadTdf first, since campaigndir has to
    ''' point at the selected theater.
    ''' </summary>
    Private Sub ReadStationsIls()
        Dim strTACAN As String
        Dim strfirstLetter As String
        Dim strCallsign As String
        Dim strRange As String
        Dim strFreq As String
        Dim UHF As String
        Dim VHF As String
        Dim strBuffer As String
        Dim intCount As Integer
        ' campaigndir should end with a backslash, because the file name is appended directly.
        Dim fName As String = campaigndir & "stations+ils.dat"
        If System.IO.File.Exists(fName) = True Then
            Dim fileReader As New System.IO.FileStream(fName, System.IO.FileMode.Open)
            Dim sr_input As New System.IO.StreamReader(fileReader)
            intCount = 0

            ' arrStatIls is reset to a single slot on every load. As in arrTdf, one unused slot
            ' follows the last record.
            ReDim Preserve arrStatIls(0)
            Try
                Do While sr_input.EndOfStream = False
                    strBuffer = sr_input.ReadLine
                    strfirstLetter = Mid(strBuffer, 1, 1)
                    ' Lines that are blank or start with "#" are skipped. A line that starts with
                    ' a space is still parsed.
                    If strfirstLetter <> "#" And strfirstLetter <> "" Then
                        strCallsign = FirstWordSpace(strBuffer)
                        ' Each field is taken in order, and the line is shortened after each one.
                        ' A non-numeric field leaves that member at its default, but the record is
                        ' still counted.
                        If (IsNumeric(strCallsign)) Then
                            arrStatIls(intCount).ID = CInt(strCallsign)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        strTACAN = FirstWordSpace(strBuffer)
                        If (IsNumeric(strTACAN)) Then
                            arrStatIls(intCount).TcnChl = CInt(strTACAN)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        arrStatIls(intCount).TcnBand = FirstWordSpace(strBuffer)

                        strBuffer = CutFirstWordSpace(strBuffer)
                        ' The fourth field is stored in the Callsign member, and only when it is
                        ' numeric.
                        strFreq = FirstWordSpace(strBuffer)
                        If (IsNumeric(strFreq)) Then
                            arrStatIls(intCount).Callsign = strFreq
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        strRange = FirstWordSpace(strBuffer)
                        If (IsNumeric(strRange)) Then
                            arrStatIls(intCount).Range = CInt(strRange)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        strTACAN = FirstWordSpace(strBuffer)
                        If (IsNumeric(strTACAN)) Then
                            arrStatIls(intCount).TcnType = CInt(strTACAN)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        UHF = FirstWordSpace(strBuffer)
                        If (IsNumeric(UHF)) Then
                            arrStatIls(intCount).Uhf = CInt(UHF)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        VHF = FirstWordSpace(strBuffer)
                        If (IsNumeric(VHF)) Then
                            arrStatIls(intCount).Vhf = CInt(VHF)
                        End If

                        strBuffer = CutFirstWordSpace(strBuffer)
                        ' Only records that were actually parsed advance intCount. intCount is
                        ' local, so arrStatIls.Length - 1 is the record count callers can see.
                        intCount = intCount + 1
                        ReDim Preserve arrStatIls(arrStatIls.Length)
                    End If
                Loop
            Catch e As Exception
                MessageBox.Show("An error has occurred with reading the Stations+Ils.dat file! Error: " & e.Message, "Open System",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            fileReader.Flush()
            fileReader.Close()
        Else
            MessageBox.Show("Couldn't find file: " & fName)
        End If
        ' Runs even when the file is missing or parsing failed, so it sees whatever arrStatIls
        ' holds.
        PopulateNavaids()
    End Sub
#End Region

    ''' <summary>
    ''' Loads a PPT file made of "code range name" lines into the PPT array. First it opens the file
    ''' once to check the first line, then it opens it again to parse every line. When Backup is
    ''' False, the file's folder also becomes PptPath.
    ''' </summary>
    Sub ReadPPT(ByVal pptFile As String, ByVal Backup As Boolean)
        Dim iFrom As Integer = 1
        Dim line As String
        Dim range As String = ""
        Dim name As String = ""
        Dim code As String = ""
        ' This first pass reads only the first line, with tabs turned into spaces and the ends
        ' trimmed. The stream is closed here, so the second pass opens the file again.
        If System.IO.File.Exists(pptFile) Then
            Dim fileReade1 As New System.IO.FileStream(pptFile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim readString1 As New System.IO.StreamReader(fileReade1)
            Try
                line = readString1.ReadLine
                line = Replace(line, vbTab, " ")
                line = Trim(line)
                fileReade1.Close()
                fileReade1.Dispose()
                iFrom = line.IndexOf(" ")
                Dim iSpacecount As Integer = CountCharacter(line, CChar(" "))
                If iSpacecount <> 2 And iFrom <= 0 And iFrom > 3 Then
                    MessageBox.Show(pptFile & vbNewLine & "is not a correct ppt.ini file", "Error", MessageBoxButtons.OK)
                    Exit Sub
                End If
            Catch
                MessageBox.Show("Unable to read the file: " & pptFile, "Error", MessageBoxButtons.OK)
                Exit Sub
            End Try
        Else
            MessageBox.Show("File not found: " & pptFile, "Error", MessageBoxButtons.OK)
            Exit Sub
        End If


        ' The second pass rebuilds PPT from an empty array, so any earlier PPT contents are
        ' dropped.
        If System.IO.File.Exists(pptFile) Then
            Dim fileReader As New System.IO.FileStream(pptFile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim readString As New System.IO.StreamReader(fileReader)
            Dim index As Integer = 0
            Try
                If Backup = False Then
                    PptPath = System.IO.Path.GetDirectoryName(pptFile)
                End If
                ReDim Preserve PPT(-1)
                Do While readString.EndOfStream = False
                    line = readString.ReadLine
                    line = Replace(line, vbTab, " ")
                    line = Trim(line)
                    If line <> "" Then
                        ' Example: "A1 12.5 Site" gives code "A1", range "12.5" and name "Site".
                        ' "A1 12" gives range "12" with the name copied from the code. A single
                        ' token "A1" becomes the range, and the code and name are left empty.
                        iFrom = line.IndexOf(" ")

                        If iFrom = -1 Then
                            code = ""
                            name = code
                        Else
                            code = Mid(line, 1, iFrom)
                            line = Mid(line, iFrom + 1, line.Length)
                        End If
                        line = Trim(line)
                        If line <> "" Then

                            iFrom = line.IndexOf(" ")
                            If iFrom = -1 Then 'Double code 
                                range = line
                                name = code
                            Else
                                range = Mid(line, 1, iFrom)
                                line = Mid(line, iFrom + 1, line.Length)
                                line = Trim(line)
                                If line <> "" Then
                                    name = line
                                End If
                            End If

                        End If
                        name = Trim(name)
                        range = Trim(range)
                        code = Trim(code)
                        ReDim Preserve PPT(PPT.Length)
                        PPT(index).Code = code
                        ' A range that is not numeric, including an empty one, is stored as 0.1.
                        If IsNumeric(range) Then
                            PPT(index).Range = CDbl(range)
                        Else
                            PPT(index).Range = 0.1
                        End If
                        PPT(index).Name = name
                        index = index + 1
                    End If
                Loop
                fileReader.Close()
                fileReader.Dispose()
                ' These calls run only after the whole file has parsed, so SAMs, Draw and the DTC
                ' panel all see the complete PPT array. If an exception happens here, it reaches
                ' the Catch and is reported as a read failure.
                SAMs()
                Draw(False)
                blnPPTloaded = True
                cntDTC.FillPPTdata()
                cntDTC.lblPPTfile.Text = pptFile
            Catch
                fileReader.Close()
                fileReader.Dispose()
                MessageBox.Show("Unable to read the file: " & pptFile, "Error", MessageBoxButtons.OK)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns every line of the config file in order. If the file is missing, the result is an
    ''' empty array. If a read error occurs, the lines read so far are returned without any message.
    ''' </summary>
    Private Function ReadBmsCfg(fName As String) As String()
        ' An upper bound of -1 declares a zero-length array rather than Nothing, so callers can
        ' loop over data.Length safely.
        Dim data(-1) As String
        If System.IO.File.Exists(fName) Then
            Dim fileReader3 As New System.IO.FileStream(fName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim readString3 As New System.IO.StreamReader(fileReader3)
            Try
                Do While readString3.EndOfStream = False
                    ReDim Preserve data(data.Length)
                    data(data.Length - 1) = readString3.ReadLine
                Loop
                fileReader3.Close()
            Catch ex As Exception

            End Try
        End If
        Return data
    End Function

    ''' <summary>
    ''' Returns the quoted value of the last config line that contains "set g_stileset", matched
    ''' without regard to case. It returns "" if the file or the line is missing.
    ''' </summary>
    Private Function GetSetTileset() As String
        Dim temp As String = ""
        Dim t2 As Integer
        Dim fName As String = strFalconDir & "\User\Config\Falcon BMS.cfg"
        Dim data() As String
        If System.IO.File.Exists(fName) Then
            data = ReadBmsCfg(fName)
        Else
            Return temp
        End If

        For i = 0 To data.Length - 1
            If InStr(LCase(data(i)), "set g_stileset") > 0 Then
                temp = data(i)
                ' Example: for set g_sTileSet "ABC", the first quote is at index 15, so t2 is 17
                ' and Mid gives ABC". The next quote is then at index 3, and Mid(temp, 1, 3) gives
                ' ABC. If there is no quote, the result is "".
                t2 = temp.IndexOf(Chr(34)) + 2
                temp = Mid(temp, t2, temp.Length)
                t2 = temp.IndexOf(Chr(34))
                temp = Mid(temp, 1, Math.Max(t2, 0))
                temp = Trim(temp)

            End If
        Next
        Return temp
    End Function

    ''' <summary>
    ''' Loads FedInfo.dat from DatabasePath into FeatureInfoTable. numFed holds its length and is 0
    ''' whenever nothing was loaded.
    ''' </summary>
    Public Sub ReadFedInfo()
        Dim fi As New FeatureInfo
        Dim fName As String = DatabasePath & "FedInfo.dat"

        If System.IO.File.Exists(fName) Then
            FeatureInfoTable = fi.ReadFeature(fName)
            ' An empty table leaves numFed at 0 and only shows a warning, so callers must check
            ' numFed before indexing.
            numFed = FeatureInfoTable.Length
            If numFed = 0 Then
                MessageBox.Show("Error loading FedInfoTable", "Warning")
            End If
        Else
            MessageBox.Show("Could not find: " & fName, "Warning")
            numFed = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the pilot name and splits strNames into four integers, stored in intLead, intWing1,
    ''' intElement and intWing4. strNames is consumed in place, so after the call it holds only the
    ''' last field.
    ''' </summary>
    Private Sub ReadPilotCalligns()

        ' When blnVersion is set and no user name is known, the name is asked for. Cancelling
        ' leaves all four numbers unchanged.
        If blnVersion = True Then
            If strUserName = "" Then
                Dim Result As DialogResult = fclsUserName.ShowDialog()
                ' A dialog shown with ShowDialog is not disposed when it closes: it is disposed here, on
                ' this thread, not later by Mono's finalizer thread.
                fclsUserName.Dispose()
                If Result = DialogResult.OK Then
                    cntDTC.lblPilotName.Text = strUserName
                Else
                    Exit Sub
                End If
            End If
        End If
        cntDTC.lblPilotName.Text = strUserName
        Dim strBuffer As Char
        Dim counter As Integer = 1
        ' An empty strNames leaves all four numbers at their previous values.
        If strNames = "" Then
            Exit Sub
        End If
        Dim StrLen = strNames.Length
        Try
            ' Each loop moves counter to the first comma or to the end of the text, and
            ' Mid(strNames, 1, counter) takes the field up to that point.
            Do Until counter = StrLen
                strBuffer = CChar(Mid(strNames, counter, 1))
                If strBuffer = "," Then Exit Do
                counter = counter + 1
            Loop
            intLead = CInt(Mid(strNames, 1, counter))
            strNames = Mid(strNames, counter + 1, StrLen)
            StrLen = strNames.Length
            counter = 1
            Do Until counter = StrLen
                strBuffer = CChar(Mid(strNames, counter, 1))
                If strBuffer = "," Then Exit Do
                counter = counter + 1
            Loop
            intWing1 = CInt(Mid(strNames, 1, counter))
            strNames = Mid(strNames, counter + 1, StrLen)
            StrLen = strNames.Length
            counter = 1
            Do Until counter = StrLen
                strBuffer = CChar(Mid(strNames, counter, 1))
                If strBuffer = "," Then Exit Do
                counter = counter + 1
            Loop
            intElement = CInt(Mid(strNames, 1, counter))
            strNames = Mid(strNames, counter + 1, StrLen)
            StrLen = strNames.Length
            counter = 1
            Do Until counter = StrLen
                strBuffer = CChar(Mid(strNames, counter, 1))
                If strBuffer = "," Then Exit Do
                counter = counter + 1
            Loop
            ' For the last field there is no comma. With "4" left, StrLen is 1 and counter is
            ' already 1, so the loop is skipped and the field is "4".
            intWing4 = CInt(Mid(strNames, 1, counter))
        Catch
            intLead = 0
            intWing1 = 0
            intElement = 0
            intWing4 = 0
        End Try
    End Sub

    ''' <summary>
    ''' Reads "name = replacement" pairs from StupidThrNames.txt in ProgramPath into arrStupidThr.
    ''' StupidCount is the number of pairs and is 0 if the file is absent.
    ''' </summary>
    Private Sub getStupidTheaterNames()
        Dim strTheaterName As String
        Dim strBuffer As String
        Dim strFirstLetter As String
        Dim fName As String = ProgramPath & "\StupidThrNames.txt"
        StupidCount = 0
        If System.IO.File.Exists(fName) = True Then
            Dim strGoodName As String
            Dim intStupidCount As Integer
            Dim fileReader As New System.IO.FileStream(fName, IO.FileMode.Open)
            Dim sr_Input As New System.IO.StreamReader(fileReader)
            Try
                Do While sr_Input.EndOfStream = False
                    strBuffer = sr_Input.ReadLine
                    strFirstLetter = Mid(strBuffer, 1, 1)
                    ' Comment lines and lines without "=" are skipped, which includes blank lines.
                    If strFirstLetter = "#" Or strBuffer.IndexOf("=") < 0 Then
                        Continue Do
                    End If

                    ' The array is resized to exactly StupidCount + 1 before the new pair is
                    ' written, so its length always equals StupidCount afterwards.
                    ReDim Preserve arrStupidThr(StupidCount)
                    ' Example: in "A = B" the "=" is at index 2. Mid(1, 2) gives "A " and Mid from
                    ' position 4 gives " B", and both are trimmed.
                    intStupidCount = strBuffer.IndexOf("=")
                    strTheaterName = Mid(strBuffer, 1, intStupidCount)
                    strTheaterName = Trim(strTheaterName)
                    strGoodName = Mid(strBuffer, intStupidCount + 2, strBuffer.Length)
                    strGoodName = Trim(strGoodName)
                    arrStupidThr(StupidCount).Stupid = strTheaterName
                    arrStupidThr(StupidCount).Good = strGoodName
                    StupidCount = StupidCount + 1

                Loop
            Catch e As Exception
                MessageBox.Show("An error has occurred with reading file:" & vbNewLine _
                         & fName & vbNewLine _
                         & "Error: " & e.Message, "Open File",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                fileReader.Flush()
                fileReader.Close()
                Exit Sub
            End Try

            fileReader.Flush()
            fileReader.Close()


        End If
    End Sub
End Class
