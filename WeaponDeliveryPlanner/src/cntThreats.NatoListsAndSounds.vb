' Fills the threat list from either the NATO SAM missile table or the NATO radar table, optionally
' keeping only rows whose "In Falcon" value counts as yes, and shows the selected row's fields in
' labels, an RWR symbol image and two sound buttons. Each load method records in arrlist which
' table row sits at each list position, then converts ListPos back to a table row through arrlist.
' Choosing a list item stores the new ListPos and calls Programflow. Each play button sets
' blnSearchAcq to pick the search or acquisition file, then plays it as Ogg when
' fclsMain.blnFalconFound is set, or as WAV otherwise.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Path
Imports WeaponDeliveryPlanner.Utility



Partial Public Class cntThreats
    Inherits System.Windows.Forms.UserControl
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Rebuilds lstName from m_dtNATO_SAM_MSL and displays the row at list position ListPos,
    ''' leaving m_rowPosition on that table row.
    ''' </summary>
    Private Sub Load_NATO_SAM_MSL()

        Dim intCount, intLoop As Integer
        Dim strName As String
        Dim strCode As String
        Dim strCheckInFalcon As String

        strName = ""
        strCode = ""

        Try
            lstName.Items.Clear()

            intCount = 0

            m_rowPosition = 0
            ' The filter can make list positions and row numbers differ, so arrlist maps each one
            ' to the other. Example: rows 0 to 3 with "In Falcon" values "Yes", "no", "", "1" and
            ' the box checked give two list items, arrlist(0) = 0 and arrlist(1) = 3, so ListPos 1
            ' shows row 3. With the box unchecked every row is listed and arrlist(i) = i.
            Do While (m_rowPosition <> m_dtNATO_SAM_MSL.Rows.Count)
                strCheckInFalcon = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("In Falcon").ToString
                ' Only an empty value or the exact strings "NO", "No" and "no" count as not in
                ' Falcon; any other text, such as "N" or "0", counts as in Falcon.
                Select Case strCheckInFalcon
                    Case ""
                        blnInFalcon = False
                    Case "NO"
                        blnInFalcon = False
                    Case "No"
                        blnInFalcon = False
                    Case "no"
                        blnInFalcon = False
                    Case Else
                        blnInFalcon = True
                End Select

                If chkInFalcon.Checked Then
                    If blnInFalcon Then
                        lstName.Items.Add(m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Name").ToString)
                        arrlist(intCount) = m_rowPosition
                        intCount = intCount + 1
                    End If
                ElseIf chkInFalcon.Checked = False Then
                    lstName.Items.Add(m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Name").ToString)
                    arrlist(intCount) = m_rowPosition
                    intCount = intCount + 1
                End If

                m_rowPosition = m_rowPosition + 1
            Loop

            ' This lookup runs even when the filter left the list empty, but the count check below
            ' then exits before any row is read.
            m_rowPosition = arrlist(ListPos)

        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat NATO_SAM_MSL) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' On an empty list the labels keep their previous values and blnSelect is not set back to
        ' True.
        If (lstName.Items.Count = 0) Then Exit Sub

        ' If this raises SelectedIndexChanged, the handler returns early because ListPos already
        ' equals the index, so Programflow is not entered again.
        lstName.SelectedIndex = ListPos

        'get threat name and code
        strName = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Name").ToString
        strCode = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Code").ToString
        ' The heading joins name and code with " / ", so Name "X" with Code "Y" shows "X / Y", and
        ' an empty code shows "X" alone.
        If strCode = "" Then
            lblCodeVal.Text = strName
        Else
            lblCodeVal.Text = strName & " / " & strCode
        End If

        'lblVal
        lblLineVal1.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Name").ToString
        lblLineVal2.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Code").ToString
        lblLineVal3.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Country").ToString
        lblLineVal4.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Operational").ToString
        lblLineVal5.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Nato Name").ToString
        lblLineVal6.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Type").ToString
        lblLineVal7.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Guidance").ToString
        lblLineVal8.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Radar Name").ToString
        lblLineVal9.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Stages").ToString
        lblLineVal10.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Boost Time").ToString
        ' These column keys must match the table's column names exactly. The reads sit outside the
        ' Try, so a missing column throws out of this method instead of showing the message box.
        lblLineVal11.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Lenght").ToString
        lblLineVal12.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Weight").ToString
        lblLineVal13.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Min Alt").ToString
        lblLineVal14.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Max Alt").ToString
        lblLineVal15.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Min Range").ToString
        lblLineVal16.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Max Range").ToString
        lblLineVal17.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Max TGT Speed").ToString
        lblLineVal18.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Speed").ToString
        lblLineVal19.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Max Gs").ToString
        lblLineVal20.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Warhead").ToString
        lblLineVal21.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Lethal Radius").ToString
        lblLineVal22.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Fuse").ToString
        lblLineVal23.Text = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("Note").ToString

        'rwr
        strRWR = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("RWR Symbol").ToString

        'music
        strWavName = m_dtNATO_SAM_MSL.Rows(m_rowPosition)("File").ToString
        ' This table supplies no acquisition file, so the acquisition button and its label are
        ' always hidden for missiles.
        strWavAcqName = ""
        If strWavName = "" Then
            btnPlay.Visible = False
            lblSearch.Visible = False
        Else
            btnPlay.Visible = True
            lblSearch.Visible = True
        End If
        If strWavAcqName = "" Then
            btnPlayAcq.Visible = False
            lblAcq.Visible = False
        Else
            btnPlayAcq.Visible = True
            lblAcq.Visible = True
        End If

        ' The RWR symbol text picks an index into imgRWR, so imgRWR must hold at least 19 images
        ' in this order. An empty value, "0" and any unlisted value all show image 0; for example
        ' "SH" shows image 14.
        Select Case strRWR
            Case ""
                picRWR.Image = imgRWR.Images.Item(0)
            Case "0"
                picRWR.Image = imgRWR.Images.Item(0)
            Case "A"
                picRWR.Image = imgRWR.Images.Item(1)
            Case "A1"
                picRWR.Image = imgRWR.Images.Item(2)
            Case "A2"
                picRWR.Image = imgRWR.Images.Item(3)
            Case "2"
                picRWR.Image = imgRWR.Images.Item(4)
            Case "3"
                picRWR.Image = imgRWR.Images.Item(5)
            Case "4"
                picRWR.Image = imgRWR.Images.Item(6)
            Case "5"
                picRWR.Image = imgRWR.Images.Item(7)
            Case "6"
                picRWR.Image = imgRWR.Images.Item(8)
            Case "8"
                picRWR.Image = imgRWR.Images.Item(9)
            Case "10"
                picRWR.Image = imgRWR.Images.Item(10)
            Case "11"
                picRWR.Image = imgRWR.Images.Item(11)
            Case "13"
                picRWR.Image = imgRWR.Images.Item(12)
            Case "15"
                picRWR.Image = imgRWR.Images.Item(13)
            Case "SH"
                picRWR.Image = imgRWR.Images.Item(14)
            Case "C"
                picRWR.Image = imgRWR.Images.Item(15)
            Case "H"
                picRWR.Image = imgRWR.Images.Item(16)
            Case "N"
                picRWR.Image = imgRWR.Images.Item(17)
            Case "P"
                picRWR.Image = imgRWR.Images.Item(18)
            Case Else
                picRWR.Image = imgRWR.Images.Item(0)
        End Select

        m_dtNATO_SAM_MSL.Dispose()
        ' Marks the load as finished; the selection handler clears this flag before anything else.
        blnSelect = True

    End Sub

    ''' <summary>
    ''' Same steps as the SAM loader, applied to m_dtNATO_Radar. Here the empty-list exit sits
    ''' inside the Try before the arrlist lookup, the "In Falcon" value is also shown as a field,
    ''' and "File Acq" supplies an acquisition sound.
    ''' </summary>
    Private Sub Load_NATO_Radar()

        Dim intCount, intLoop As Integer
        Dim strName As String
        Dim strCode As String
        Dim strCheckInFalcon As String

        strName = ""
        strCode = ""

        Try
            lstName.Items.Clear()

            intCount = 0

            m_rowPosition = 0
            Do While (m_rowPosition <> m_dtNATO_Radar.Rows.Count)
                strCheckInFalcon = m_dtNATO_Radar.Rows(m_rowPosition)("In Falcon").ToString
                Select Case strCheckInFalcon
                    Case ""
                        blnInFalcon = False
                    Case "NO"
                        blnInFalcon = False
                    Case "No"
                        blnInFalcon = False
                    Case "no"
                        blnInFalcon = False
                    Case Else
                        blnInFalcon = True
                End Select

                If chkInFalcon.Checked Then
                    If blnInFalcon Then
                        lstName.Items.Add(m_dtNATO_Radar.Rows(m_rowPosition)("Name").ToString)
                        arrlist(intCount) = m_rowPosition
                        intCount = intCount + 1
                    End If
                ElseIf chkInFalcon.Checked = False Then
                    lstName.Items.Add(m_dtNATO_Radar.Rows(m_rowPosition)("Name").ToString)
                    arrlist(intCount) = m_rowPosition
                    intCount = intCount + 1
                End If

                m_rowPosition = m_rowPosition + 1
            Loop
            ' Exiting here skips the arrlist lookup and every label update, so an empty filtered
            ' list leaves the previous threat on screen.
            If (lstName.Items.Count = 0) Then Exit Sub

            m_rowPosition = arrlist(ListPos)

        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat NATO_Radar) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


        ' Any SelectedIndexChanged raised by this assignment returns early in the handler because
        ' ListPos already matches.
        lstName.SelectedIndex = ListPos
        'get threat name and code
        strName = m_dtNATO_Radar.Rows(m_rowPosition)("Name").ToString
        strCode = m_dtNATO_Radar.Rows(m_rowPosition)("Code").ToString
        If strCode = "" Then
            lblCodeVal.Text = strName
        Else
            lblCodeVal.Text = strName & " / " & strCode
        End If

        'lblVal
        lblLineVal1.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Name").ToString
        lblLineVal2.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Code").ToString
        lblLineVal3.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Country").ToString
        lblLineVal4.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Operational").ToString
        lblLineVal5.Text = m_dtNATO_Radar.Rows(m_rowPosition)("NATO Name").ToString
        lblLineVal6.Text = m_dtNATO_Radar.Rows(m_rowPosition)("In Falcon").ToString
        lblLineVal7.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Type").ToString
        lblLineVal8.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Mounted").ToString
        lblLineVal9.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Radar").ToString
        lblLineVal10.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Power").ToString
        lblLineVal11.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Band").ToString
        lblLineVal12.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Frequency").ToString
        lblLineVal13.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Used By").ToString
        lblLineVal14.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Track Targets").ToString
        lblLineVal15.Text = m_dtNATO_Radar.Rows(m_rowPosition)("IFF").ToString
        lblLineVal16.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Min Alt").ToString
        lblLineVal17.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Max Alt").ToString
        lblLineVal18.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Min Range").ToString
        lblLineVal19.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Max Detection Range").ToString
        lblLineVal20.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Max Tracking Range").ToString
        lblLineVal21.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Rotation").ToString
        lblLineVal22.Text = m_dtNATO_Radar.Rows(m_rowPosition)("Note").ToString

        'rwr
        strRWR = m_dtNATO_Radar.Rows(m_rowPosition)("RWR Symbol").ToString

        'music
        strWavName = m_dtNATO_Radar.Rows(m_rowPosition)("File").ToString
        ' Unlike missiles, radars can have a separate acquisition sound, so the second play button
        ' appears only when this column is non-empty.
        strWavAcqName = m_dtNATO_Radar.Rows(m_rowPosition)("File Acq").ToString
        If strWavName = "" Then
            btnPlay.Visible = False
            lblSearch.Visible = False
        Else
            btnPlay.Visible = True
            lblSearch.Visible = True
        End If
        If strWavAcqName = "" Then
            btnPlayAcq.Visible = False
            lblAcq.Visible = False
        Else
            btnPlayAcq.Visible = True
            lblAcq.Visible = True
        End If

        ' Same symbol-to-image mapping as the SAM loader; both tables must be changed together to
        ' stay consistent.
        Select Case strRWR
            Case ""
                picRWR.Image = imgRWR.Images.Item(0)
            Case "0"
                picRWR.Image = imgRWR.Images.Item(0)
            Case "A"
                picRWR.Image = imgRWR.Images.Item(1)
            Case "A1"
                picRWR.Image = imgRWR.Images.Item(2)
            Case "A2"
                picRWR.Image = imgRWR.Images.Item(3)
            Case "2"
                picRWR.Image = imgRWR.Images.Item(4)
            Case "3"
                picRWR.Image = imgRWR.Images.Item(5)
            Case "4"
                picRWR.Image = imgRWR.Images.Item(6)
            Case "5"
                picRWR.Image = imgRWR.Images.Item(7)
            Case "6"
                picRWR.Image = imgRWR.Images.Item(8)
            Case "8"
                picRWR.Image = imgRWR.Images.Item(9)
            Case "10"
                picRWR.Image = imgRWR.Images.Item(10)
            Case "11"
                picRWR.Image = imgRWR.Images.Item(11)
            Case "13"
                picRWR.Image = imgRWR.Images.Item(12)
            Case "15"
                picRWR.Image = imgRWR.Images.Item(13)
            Case "SH"
                picRWR.Image = imgRWR.Images.Item(14)
            Case "C"
                picRWR.Image = imgRWR.Images.Item(15)
            Case "H"
                picRWR.Image = imgRWR.Images.Item(16)
            Case "N"
                picRWR.Image = imgRWR.Images.Item(17)
            Case "P"
                picRWR.Image = imgRWR.Images.Item(18)
            Case Else
                picRWR.Image = imgRWR.Images.Item(0)
        End Select

        m_dtNATO_Radar.Dispose()
        blnSelect = True


    End Sub

    ''' <summary>
    ''' Reacts only to a real change of position: blnSelect is cleared first, and an index equal to
    ''' ListPos ends the handler without calling Programflow.
    ''' </summary>
    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        blnSelect = False
        If ListPos = lstName.SelectedIndex Then
            Exit Sub
        End If
        ListPos = lstName.SelectedIndex
        Programflow()
    End Sub

    ''' <summary>
    ''' True selects the search sound in strWavName; the acquisition button below sets False to
    ''' select strWavAcqName.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        blnSearchAcq = True
        ' The Ogg path is used only when fclsMain.blnFalconFound is set; otherwise WAV files are
        ' played from the program's TWI folder.
        If fclsMain.blnFalconFound Then
            PlayOgg()
        Else
            PlaySound()
        End If
    End Sub

    Private Sub btnPlayAcq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayAcq.Click
        blnSearchAcq = False
        If fclsMain.blnFalconFound Then
            PlayOgg()
        Else
            PlaySound()
        End If
    End Sub

    Private Sub PlaySound()
        Dim intTWI As Integer
        Dim strPath As String
        Dim strfileSource As String
        Dim blnExists As Boolean
        intTWI = 0
        Do
            ' Each button plays nothing when its own file name is not set.
            If blnSearchAcq AndAlso strWavName = "" Then
                strWavName = ""
                Exit Sub
            End If
            If blnSearchAcq = False AndAlso strWavAcqName = "" Then
                Exit Sub
            End If
            ' blnSearchAcq is Boolean, so one of the first two branches is always taken.
            If blnSearchAcq Then
                strfileSource = ProgramPath & "\TWI\" & strWavName
            ElseIf blnSearchAcq = False Then
                strfileSource = ProgramPath & "\TWI\" & strWavAcqName
            Else
                strfileSource = ""
            End If
            strPath = strfileSource
            blnExists = File.Exists(strPath)
            If blnExists Then
                MM.fileName = strfileSource
                ' The wait cursor stays set across both passes because Continue Do jumps past the
                ' reset below.
                Me.Cursor = Cursors.WaitCursor
                MM.Play()
                ' Busy-waits on the UI thread until MM reports no time remaining, so the form does
                ' not respond during playback.
                Do Until MM.GetTimeRemaininginMS = 0
                Loop
                Select Case strfileSource
                    ' The whole path is compared as an exact string, so this single-play case
                    ' applies only when ProgramPath and the file name match this spelling.
                    Case ProgramPath & "\TWI\SA2acq.wav"
                    Case Else
                        If intTWI <> 1 Then
                            intTWI = intTWI + 1
                            Continue Do
                        End If
                End Select
                Me.Cursor = Cursors.Arrow
            End If
            Exit Do
        Loop
    End Sub
    ''' <summary>
    ''' Plays the chosen sound from fclsMain.sounddir, which must end with a path separator because
    ''' "twi\" is appended directly. Unlike PlaySound, this method does not check that the final
    ''' file exists.
    ''' </summary>
    Private Sub PlayOgg()
        Dim objAudio As New Audio
        Dim strFile2 As String
        If blnSearchAcq Then
            Dim Source As String
            Source = fclsMain.sounddir & "twi\" & strWavName
            ' For the search sound a "src" variant is preferred: "abc.wav" becomes "abcsrc.ogg"
            ' and is used if present; otherwise the path keeps ".wav" and the replace below turns
            ' it into "abc.ogg".
            Dim TestSource As String = Replace(Source, ".wav", "src.ogg", , , vbBinaryCompare)
            If File.Exists(TestSource) Then
                Source = TestSource
            End If
            strFile2 = Source
        Else
            strFile2 = fclsMain.sounddir & "twi\" & strWavAcqName
        End If
        ' A path that already ends in "src.ogg" contains no ".wav" and passes through unchanged;
        ' the acquisition path only has its extension swapped.
        strFile2 = Replace(strFile2, ".wav", ".ogg")
        objAudio.AddSound(strFile2)
        ' Plays the sound just added to objAudio, which is created anew on every call.
        objAudio.PlaySound(1)
    End Sub

End Class
