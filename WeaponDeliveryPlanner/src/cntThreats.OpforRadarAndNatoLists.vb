' Fills a threat-browser user control from one of three data tables: OPFOR radars, NATO AAA, or
' NATO SAM systems. Each loader walks every row of its table and, when chkInFalcon is ticked,
' skips rows not marked "In Falcon". It adds the kept names to lstName and records each name's
' table row in arrlist, so list positions map back to rows. It then selects list entry ListPos,
' copies that row into the header and detail labels, and stores its RWR symbol and sound file
' names in class fields. Finally it picks the RWR image, disposes the table and sets blnSelect.
' The loaders share m_rowPosition, arrlist and ListPos, so ListPos must fit the list each loader
' builds.
Imports System.IO
Imports System.Runtime.InteropServices
Imports MILDial
Imports System.Data.OleDb

Partial Public Class cntThreats
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds lstName from m_dtOPFOR_Radar and shows the row behind list entry ListPos.
    ''' m_rowPosition is the loop counter first and the displayed row afterwards, so it is left
    ''' pointing at the row shown. arrlist needs a slot for every listed name.
    ''' </summary>
    Private Sub Load_OPFOR_Radar()

        Dim strName As String = ""
        Dim strCode As String = ""
        Dim strInFalcon As String
        Dim intCounter As Integer

        Try

            ' arrlist is not cleared. This pass rewrites only slots 0 to intCounter-1, so later
            ' slots keep values from an earlier load of any of the three tables.
            lstName.Items.Clear()

            intCounter = 0
            ' The loop stops when m_rowPosition equals Rows.Count, so an empty table skips the
            ' loop and lists nothing.
            m_rowPosition = 0

            Do While m_rowPosition <> m_dtOPFOR_Radar.Rows.Count

                ' A DBNull cell gives "" from ToString, so an empty cell counts as not in Falcon.
                ' Only the exact texts "", "NO", "No" and "no" mean not in Falcon. Any other text,
                ' such as "Yes", "nO" or " no", marks the row as in Falcon.
                strInFalcon = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("In Falcon").ToString
                Select Case strInFalcon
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

                ' With the box ticked, only rows marked in Falcon are listed. Unticked, every row
                ' is listed whatever blnInFalcon holds. blnInFalcon is a field, so after the loop
                ' it holds the last row's value.
                If chkInFalcon.Checked = True Then

                    If blnInFalcon = True Then
                        lstName.Items.Add(m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Name").ToString)
                        ' For example, take a table with rows 0 to 4, where rows 1 and 3 are not
                        ' in Falcon, and the box ticked. The list gets three names and arrlist(0),
                        ' arrlist(1) and arrlist(2) become 0, 2 and 4.
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If

                Else
                    If chkInFalcon.Checked = False Then
                        lstName.Items.Add(m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Name").ToString)
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If
                End If

                m_rowPosition = m_rowPosition + 1
            Loop

            ' Turns the list position back into a table row: with the example above, ListPos 1
            ' sets m_rowPosition to 2. Every read below uses that row.
            m_rowPosition = arrlist(ListPos)

        Catch ex As Exception
            ' Any exception in the loop or lookup, such as a missing column or an arrlist index
            ' out of range, shows this message. The method then returns, leaving the list possibly
            ' part-filled and the labels untouched.
            MessageBox.Show("An error has occurred! (Threat OPFOR_Radar) Error: " + ex.Message, _
                        "Database", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' This check comes after the Try block; a caught error leaves the method from the Catch
        ' instead. With nothing listed, the list stays cleared, the labels keep their old text and
        ' blnSelect is left unchanged.
        If lstName.Items.Count = 0 Then
            Exit Sub
        End If

        ' Setting SelectedIndex can raise the list's SelectedIndexChanged event before the labels
        ' below are refreshed. ListPos must be below lstName.Items.Count, or WinForms throws an
        ' ArgumentOutOfRangeException here, outside the Try.
        lstName.SelectedIndex() = ListPos
        strName = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Code").ToString

        ' For example, Name "X" with Code "Y" gives "X / Y", and an empty Code gives just "X".
        If strCode = "" Then
            lblCodeVal.Text = strName
        Else
            lblCodeVal.Text = strName + " / " + strCode
        End If

        ' Labels 1 to 22 show the radar columns in a fixed order. DataRow.Item throws
        ' ArgumentException for a column name the table lacks, and these lines run outside the
        ' Try.
        lblLineVal1.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Name").ToString
        lblLineVal2.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Code").ToString
        lblLineVal3.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Country").ToString
        lblLineVal4.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Operational").ToString
        lblLineVal5.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("NATO Name").ToString
        lblLineVal6.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("In Falcon").ToString
        lblLineVal7.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Type").ToString
        lblLineVal8.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Mounted").ToString
        lblLineVal9.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Radar").ToString
        lblLineVal10.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Power").ToString
        lblLineVal11.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Band").ToString
        lblLineVal12.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Frequency").ToString
        lblLineVal13.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Used By").ToString
        lblLineVal14.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Track Targets").ToString
        lblLineVal15.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("IFF").ToString
        lblLineVal16.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Min Alt").ToString
        lblLineVal17.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Max Alt").ToString
        lblLineVal18.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Min Range").ToString
        lblLineVal19.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Max Detection Range").ToString
        lblLineVal20.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Max Tracking Range").ToString
        lblLineVal21.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Rotation").ToString
        lblLineVal22.Text = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("Note").ToString

        ' strRWR, strWavName and strWavAcqName are class fields, so they outlast this call.
        strRWR = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("RWR Symbol").ToString

        strWavName = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("File").ToString
        strWavAcqName = m_dtOPFOR_Radar.Rows(m_rowPosition).Item("File Acq").ToString

        ' The play button and its label appear only when a file name is present. This method does
        ' not check that the file exists.
        If strWavName = "" Then
            btnPlay.Visible = False
            lblSearch.Visible = False
        Else
            btnPlay.Visible = True
            lblSearch.Visible = True
        End If

        ' The acquisition sound gets the same treatment, independently of the first file.
        If strWavAcqName = "" Then
            btnPlayAcq.Visible = False
            lblAcq.Visible = False
        Else
            btnPlayAcq.Visible = True
            lblAcq.Visible = True
        End If

        ' Matching is exact and case-sensitive. For example, "A1" gives image 2, "10" gives 10 and
        ' "P" gives 18, so imgRWR needs at least 19 images. Inputs like "", "0", "a", "A " or "7"
        ' all end on image 0.
        Select Case strRWR
            Case ""
                picRWR.Image = imgRWR.Images(0)
            Case "0"
                picRWR.Image = imgRWR.Images(0)
            Case "A"
                picRWR.Image = imgRWR.Images(1)
            Case "A1"
                picRWR.Image = imgRWR.Images(2)
            Case "A2"
                picRWR.Image = imgRWR.Images(3)
            Case "2"
                picRWR.Image = imgRWR.Images(4)
            Case "3"
                picRWR.Image = imgRWR.Images(5)
            Case "4"
                picRWR.Image = imgRWR.Images(6)
            Case "5"
                picRWR.Image = imgRWR.Images(7)
            Case "6"
                picRWR.Image = imgRWR.Images(8)
            Case "8"
                picRWR.Image = imgRWR.Images(9)
            Case "10"
                picRWR.Image = imgRWR.Images(10)
            Case "11"
                picRWR.Image = imgRWR.Images(11)
            Case "13"
                picRWR.Image = imgRWR.Images(12)
            Case "15"
                picRWR.Image = imgRWR.Images(13)
            Case "SH"
                picRWR.Image = imgRWR.Images(14)
            Case "C"
                picRWR.Image = imgRWR.Images(15)
            Case "H"
                picRWR.Image = imgRWR.Images(16)
            Case "N"
                picRWR.Image = imgRWR.Images(17)
            Case "P"
                picRWR.Image = imgRWR.Images(18)
            Case Else
                picRWR.Image = imgRWR.Images(0)
        End Select
        ' The table is disposed after its row has been read. Both disposal and blnSelect = True
        ' happen only when a row was displayed; every earlier exit skips them.
        m_dtOPFOR_Radar.Dispose()
        blnSelect = True

    End Sub

    ''' <summary>
    ''' Same flow as the radar loader with the AAA columns, filling labels 1 to 18. Here the
    ''' empty-list check sits inside the Try, before arrlist(ListPos) is read.
    ''' </summary>
    Private Sub Load_NATO_AAA()

        Dim strName As String = ""
        Dim strCode As String = ""
        Dim strInFalcon As String
        Dim intCounter As Integer

        Try

            ' As in the radar loader, only arrlist slots 0 to intCounter-1 are rewritten on this
            ' pass.
            lstName.Items.Clear()

            intCounter = 0
            m_rowPosition = 0

            Do While m_rowPosition <> m_dtNATO_AAA.Rows.Count

                ' The In Falcon test is the same as the radar loader's: DBNull, "" and the three
                ' spellings of "no" count as not in Falcon, and anything else counts as in Falcon.
                strInFalcon = m_dtNATO_AAA.Rows(m_rowPosition).Item("In Falcon").ToString
                Select Case strInFalcon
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

                ' Ticked lists only rows in Falcon; unticked lists every row.
                If chkInFalcon.Checked = True Then
                    If blnInFalcon = True Then
                        lstName.Items.Add(m_dtNATO_AAA.Rows(m_rowPosition).Item("Name").ToString)
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If
                Else
                    If chkInFalcon.Checked = False Then
                        lstName.Items.Add(m_dtNATO_AAA.Rows(m_rowPosition).Item("Name").ToString)
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If
                End If
                m_rowPosition = m_rowPosition + 1
            Loop

            ' Unlike the radar loader, this check is inside the Try, so with nothing listed the
            ' method returns before arrlist(ListPos) is read. If an error occurs earlier, the
            ' Catch shows a message and the method returns.
            If lstName.Items.Count = 0 Then
                Exit Sub
            End If

            ' ListPos is expected to be below lstName.Items.Count, the number of slots written on
            ' this pass.
            m_rowPosition = arrlist(ListPos)

        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat NATO_AAA) Error: " + ex.Message, _
                        "Database", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Runs outside the Try, so an out-of-range ListPos throws here uncaught.
        lstName.SelectedIndex() = ListPos
        strName = m_dtNATO_AAA.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtNATO_AAA.Rows(m_rowPosition).Item("Code").ToString

        If strCode = "" Then
            lblCodeVal.Text = strName
        Else
            lblCodeVal.Text = strName + " / " + strCode
        End If

        ' Only labels 1 to 18 are set here. Any higher-numbered labels keep whatever text an
        ' earlier loader gave them.
        lblLineVal1.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Name").ToString
        lblLineVal2.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Code").ToString
        lblLineVal3.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Country").ToString
        lblLineVal4.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Operational").ToString
        lblLineVal5.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("NATO Name").ToString
        lblLineVal6.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("In Falcon").ToString
        lblLineVal7.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Type").ToString
        lblLineVal8.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Missile").ToString
        lblLineVal9.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Guidance").ToString
        lblLineVal10.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Radar Name").ToString
        lblLineVal11.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Min Alt").ToString
        lblLineVal12.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Max Alt").ToString
        lblLineVal13.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Min Range").ToString
        lblLineVal14.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Max Range").ToString
        lblLineVal15.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Rate of Fire").ToString
        lblLineVal16.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Barrels").ToString
        lblLineVal17.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Caliber").ToString
        lblLineVal18.Text = m_dtNATO_AAA.Rows(m_rowPosition).Item("Note").ToString
        ' Stored in the shared fields, overwriting the values from whichever table was shown
        ' before.
        strRWR = m_dtNATO_AAA.Rows(m_rowPosition).Item("RWR Symbol").ToString
        strWavName = m_dtNATO_AAA.Rows(m_rowPosition).Item("File").ToString
        strWavAcqName = m_dtNATO_AAA.Rows(m_rowPosition).Item("File Acq").ToString

        ' The play button and its label appear only when a search sound file name is present.
        If strWavName = "" Then
            btnPlay.Visible = False
            lblSearch.Visible = False
        Else
            btnPlay.Visible = True
            lblSearch.Visible = True
        End If

        ' The acquisition play button and its label likewise depend only on "File Acq" being
        ' non-empty.
        If strWavAcqName = "" Then
            btnPlayAcq.Visible = False
            lblAcq.Visible = False
        Else
            btnPlayAcq.Visible = True
            lblAcq.Visible = True
        End If

        ' Same symbol-to-image table as the radar loader. Unknown or differently cased symbols
        ' show image 0.
        Select Case strRWR
            Case ""
                picRWR.Image = imgRWR.Images(0)
            Case "0"
                picRWR.Image = imgRWR.Images(0)
            Case "A"
                picRWR.Image = imgRWR.Images(1)
            Case "A1"
                picRWR.Image = imgRWR.Images(2)
            Case "A2"
                picRWR.Image = imgRWR.Images(3)
            Case "2"
                picRWR.Image = imgRWR.Images(4)
            Case "3"
                picRWR.Image = imgRWR.Images(5)
            Case "4"
                picRWR.Image = imgRWR.Images(6)
            Case "5"
                picRWR.Image = imgRWR.Images(7)
            Case "6"
                picRWR.Image = imgRWR.Images(8)
            Case "8"
                picRWR.Image = imgRWR.Images(9)
            Case "10"
                picRWR.Image = imgRWR.Images(10)
            Case "11"
                picRWR.Image = imgRWR.Images(11)
            Case "13"
                picRWR.Image = imgRWR.Images(12)
            Case "15"
                picRWR.Image = imgRWR.Images(13)
            Case "SH"
                picRWR.Image = imgRWR.Images(14)
            Case "C"
                picRWR.Image = imgRWR.Images(15)
            Case "H"
                picRWR.Image = imgRWR.Images(16)
            Case "N"
                picRWR.Image = imgRWR.Images(17)
            Case "P"
                picRWR.Image = imgRWR.Images(18)
            Case Else
                picRWR.Image = imgRWR.Images(0)
        End Select
        ' Disposal and blnSelect = True are reached only after a row was shown; the early exits
        ' skip both.
        m_dtNATO_AAA.Dispose()
        blnSelect = True

    End Sub

    ''' <summary>
    ''' Same flow again for m_dtNATO_SAM_SYS, filling labels 1 to 25, the most of the three loaders.
    ''' Like the radar loader, it reads arrlist(ListPos) inside the Try even when nothing was
    ''' listed.
    ''' </summary>
    Private Sub Load_NATO_SAM_SYS()

        Dim strName As String = ""
        Dim strCode As String = ""
        Dim strInFalcon As String
        Dim intCounter As Integer

        Try

            ' Clearing the list first keeps names from a previously loaded table out of this one.
            lstName.Items.Clear()
            intCounter = 0
            m_rowPosition = 0

            Do While m_rowPosition <> m_dtNATO_SAM_SYS.Rows.Count

                ' DBNull gives "" and so counts as not in Falcon. Only exact "", "NO", "No" and
                ' "no" exclude a row when the box is ticked.
                strInFalcon = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("In Falcon").ToString
                Select Case strInFalcon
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

                ' The inner test in the Else branch is always true there, so an unticked box lists
                ' every row.
                If chkInFalcon.Checked = True Then
                    If blnInFalcon = True Then
                        lstName.Items.Add(m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString)
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If
                Else
                    If chkInFalcon.Checked = False Then
                        lstName.Items.Add(m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString)
                        ' For example, with the box unticked and four rows, arrlist(0) to
                        ' arrlist(3) become 0 to 3, matching list order.
                        arrlist(intCounter) = m_rowPosition
                        intCounter = intCounter + 1
                    End If
                End If
                m_rowPosition = m_rowPosition + 1
            Loop

            ' With an empty list this reads a slot not written on this pass. The result is then
            ' unused, because the check after the Try returns first.
            m_rowPosition = arrlist(ListPos)

        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat NATO_SAM_SYS) Error: " + ex.Message, _
                        "Database", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' This check runs after the Try block, as in the radar loader; a caught error returns
        ' from the Catch instead.
        If lstName.Items.Count = 0 Then
            Exit Sub
        End If

        ' SelectedIndex can fire the list's SelectedIndexChanged event before the labels below
        ' change.
        lstName.SelectedIndex() = ListPos

        ' The header shows "name / code", or just the name when Code is empty.
        strName = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Code").ToString

        If strCode = "" Then
            lblCodeVal.Text = strName
        Else
            lblCodeVal.Text = strName + " / " + strCode
        End If

        ' A column name missing from the SAM table throws ArgumentException here, outside the Try.
        lblLineVal1.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString
        lblLineVal2.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Code").ToString
        lblLineVal3.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Country").ToString
        lblLineVal4.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Operational").ToString
        lblLineVal5.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("NATO Name").ToString
        lblLineVal6.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("In Falcon").ToString
        lblLineVal7.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Type").ToString
        lblLineVal8.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Missile").ToString
        lblLineVal9.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Launcher").ToString
        lblLineVal10.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Guidance").ToString
        lblLineVal11.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Surveillance radar").ToString
        lblLineVal12.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Height radar").ToString
        lblLineVal13.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("IFF radar").ToString
        lblLineVal14.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Acquisition radar").ToString
        lblLineVal15.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Fire Control radar").ToString
        lblLineVal16.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Fire on move").ToString
        lblLineVal17.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Min Alt").ToString
        lblLineVal18.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Max Alt").ToString
        lblLineVal19.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Min Range").ToString
        lblLineVal20.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Max Range").ToString
        lblLineVal21.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Ready to fire").ToString
        lblLineVal22.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Reload time").ToString
        lblLineVal23.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Engage targets").ToString
        lblLineVal24.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Missiles per target").ToString
        lblLineVal25.Text = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("Note").ToString

        ' Kept in a class field together with the two sound file names below.
        strRWR = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("RWR Symbol").ToString

        strWavName = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("File").ToString
        strWavAcqName = m_dtNATO_SAM_SYS.Rows(m_rowPosition).Item("File Acq").ToString

        ' The search sound controls show only when "File" is non-empty.
        If strWavName = "" Then
            btnPlay.Visible = False
            lblSearch.Visible = False
        Else
            btnPlay.Visible = True
            lblSearch.Visible = True
        End If

        ' The acquisition sound controls show only when "File Acq" is non-empty.
        If strWavAcqName = "" Then
            btnPlayAcq.Visible = False
            lblAcq.Visible = False
        Else
            btnPlayAcq.Visible = True
            lblAcq.Visible = True
        End If

        ' Same exact, case-sensitive mapping as the other two loaders; unmatched text falls back
        ' to image 0.
        Select Case strRWR
            Case ""
                picRWR.Image = imgRWR.Images(0)
            Case "0"
                picRWR.Image = imgRWR.Images(0)
            Case "A"
                picRWR.Image = imgRWR.Images(1)
            Case "A1"
                picRWR.Image = imgRWR.Images(2)
            Case "A2"
                picRWR.Image = imgRWR.Images(3)
            Case "2"
                picRWR.Image = imgRWR.Images(4)
            Case "3"
                picRWR.Image = imgRWR.Images(5)
            Case "4"
                picRWR.Image = imgRWR.Images(6)
            Case "5"
                picRWR.Image = imgRWR.Images(7)
            Case "6"
                picRWR.Image = imgRWR.Images(8)
            Case "8"
                picRWR.Image = imgRWR.Images(9)
            Case "10"
                picRWR.Image = imgRWR.Images(10)
            Case "11"
                picRWR.Image = imgRWR.Images(11)
            Case "13"
                picRWR.Image = imgRWR.Images(12)
            Case "15"
                picRWR.Image = imgRWR.Images(13)
            Case "SH"
                picRWR.Image = imgRWR.Images(14)
            Case "C"
                picRWR.Image = imgRWR.Images(15)
            Case "H"
                picRWR.Image = imgRWR.Images(16)
            Case "N"
                picRWR.Image = imgRWR.Images(17)
            Case "P"
                picRWR.Image = imgRWR.Images(18)
            Case Else
                picRWR.Image = imgRWR.Images(0)
        End Select
        ' The table is disposed only on this full path, and blnSelect is then set.
        m_dtNATO_SAM_SYS.Dispose()
        blnSelect = True

    End Sub

End Class
