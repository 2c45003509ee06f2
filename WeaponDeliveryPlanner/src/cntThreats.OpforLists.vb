' Three loaders fill the threat name list and a detail panel from one of three data tables:
' m_dtOPFOR_AAA, m_dtOPFOR_SAM_SYS and m_dtOPFOR_SAM_MSL. Each one walks every row of its table.
' When chkInFalcon is ticked it skips rows whose "In Falcon" value marks them absent. It records
' in arrlist which table row sits behind each list entry. It then turns ListPos into a table row
' through arrlist, fills the caption and numbered labels, and shows or hides the sound buttons.
' Finally it picks an RWR image, disposes the table and sets blnSelect. The table, ListPos and
' arrlist must be ready before a call, and m_rowPosition, strRWR, strWavName and strWavAcqName are
' class fields the loaders overwrite.
Option Explicit On
Imports System.Data
Partial Public Class cntThreats
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds lstName from m_dtOPFOR_AAA and shows the row behind list index ListPos. Only the
    ''' list-building phase sits inside the Try, so a failure there shows a message and leaves the
    ''' labels as they were.
    ''' </summary>
    Private Sub Load_OPFOR_AAA()
        Dim i As Integer
        Dim strInFalcon, strCode, strName As String
        strName = ""
        strCode = ""
        Try
            Me.lstName.Items.Clear()
            i = 0
            ' m_rowPosition is first the loop counter and, once the loop ends, the index of the
            ' selected table row. Because it is a class field, it holds intermediate loop values
            ' while the list is being built.
            m_rowPosition = 0
            ' The loop stops when the counter equals Rows.Count, so a table with no rows leaves
            ' the list empty and the body never runs.
            While m_rowPosition <> m_dtOPFOR_AAA.Rows.Count
                strInFalcon = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("In Falcon").ToString
                ' Only the four listed values mark a row as absent. Any other text, such as "Yes"
                ' or "N", sets blnInFalcon to True.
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
                ' With the box ticked only rows flagged in Falcon are listed, otherwise every row
                ' is. The ElseIf is the plain negation, so exactly one branch runs per row.
                If chkInFalcon.Checked Then
                    If blnInFalcon Then
                        Me.lstName.Items.Add(m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Name").ToString)
                        ' arrlist(i) maps list entry i to its table row. For example, with rows
                        ' "Yes", "no", "", "Yes" and the box ticked, two entries are listed, with
                        ' arrlist(0) = 0 and arrlist(1) = 3. An index past arrlist's bounds throws
                        ' and lands in the Catch.
                        arrlist(i) = m_rowPosition
                        i = i + 1
                    End If
                ElseIf Not chkInFalcon.Checked Then
                    Me.lstName.Items.Add(m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Name").ToString)
                    arrlist(i) = m_rowPosition
                    i = i + 1
                End If
                m_rowPosition += 1
            End While
            ' This turns the list position into a table row: in the example above, ListPos 1 gives
            ' m_rowPosition 3. Slots of arrlist at or beyond i are not cleared here, so the result
            ' only matches this load when ListPos is below the new item count.
            m_rowPosition = arrlist(ListPos)
        Catch ex As Exception
            ' Any exception in list building ends the method after the message. The details, sound
            ' buttons, RWR image and blnSelect are not updated, and the table is not disposed.
            MessageBox.Show("An error has occurred! (Threat OPFOR_AAA) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' An empty list, from an empty table or from every row failing the filter, stops here
        ' before any label is touched.
        If lstName.Items.Count = 0 Then Exit Sub

        ' ListPos must lie between 0 and Items.Count - 1. This line is outside the Try, so an
        ' out-of-range value throws to the caller rather than showing the message box.
        Me.lstName.SelectedIndex = ListPos
        strName = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Code").ToString
        ' The caption reads "Name / Code", or just the name when the code is empty. For example,
        ' name "Gun" and code "G1" give "Gun / G1".
        If strCode = "" Then
            Me.lblCodeVal.Text = strName
        Else
            Me.lblCodeVal.Text = strName & " / " & strCode
        End If
        ' The labels are filled in a fixed column order, and each column name must exist in the
        ' table, or Item throws outside the Try. The AAA layout puts Missile in lblLineVal8 and
        ' Note in lblLineVal18.
        Me.lblLineVal1.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Name").ToString
        Me.lblLineVal2.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Code").ToString
        Me.lblLineVal3.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Country").ToString
        Me.lblLineVal4.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Operational").ToString
        Me.lblLineVal5.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("NATO Name").ToString
        Me.lblLineVal6.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("In Falcon").ToString
        Me.lblLineVal7.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Type").ToString
        Me.lblLineVal8.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Missile").ToString
        Me.lblLineVal9.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Guidance").ToString
        Me.lblLineVal10.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Radar Name").ToString
        Me.lblLineVal11.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Min Alt").ToString
        Me.lblLineVal12.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Max Alt").ToString
        Me.lblLineVal13.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Min Range").ToString
        Me.lblLineVal14.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Max Range").ToString
        Me.lblLineVal15.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Rate of Fire").ToString
        Me.lblLineVal16.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Barrels").ToString
        Me.lblLineVal17.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Caliber").ToString
        Me.lblLineVal18.Text = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("Note").ToString

        ' These three values go into class-level fields, so they keep the selected row's symbol
        ' and file names after the method returns.
        strRWR = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("RWR Symbol").ToString
        strWavName = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("File").ToString
        strWavAcqName = m_dtOPFOR_AAA.Rows(m_rowPosition).Item("File Acq").ToString
        ' The play button and its label are shown only when the row names a file. The acquisition
        ' pair below follows the same rule with "File Acq".
        If strWavName = "" Then
            Me.btnPlay.Visible = False
            Me.lblSearch.Visible = False
        Else
            Me.btnPlay.Visible = True
            Me.lblSearch.Visible = True
        End If
        If strWavAcqName = "" Then
            Me.btnPlayAcq.Visible = False
            Me.lblAcq.Visible = False
        Else
            Me.btnPlayAcq.Visible = True
            Me.lblAcq.Visible = True
        End If

        ' Empty, "0" and any unlisted symbol fall back to image 0. The listed symbols map in order
        ' to indexes 1 through 18, for example "SH" to 14 and "P" to 18, so imgRWR must hold at
        ' least 19 images.
        Select Case strRWR
            Case ""
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "0"
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "A"
                Me.picRWR.Image = Me.imgRWR.Images(1)
            Case "A1"
                Me.picRWR.Image = Me.imgRWR.Images(2)
            Case "A2"
                Me.picRWR.Image = Me.imgRWR.Images(3)
            Case "2"
                Me.picRWR.Image = Me.imgRWR.Images(4)
            Case "3"
                Me.picRWR.Image = Me.imgRWR.Images(5)
            Case "4"
                Me.picRWR.Image = Me.imgRWR.Images(6)
            Case "5"
                Me.picRWR.Image = Me.imgRWR.Images(7)
            Case "6"
                Me.picRWR.Image = Me.imgRWR.Images(8)
            Case "8"
                Me.picRWR.Image = Me.imgRWR.Images(9)
            Case "10"
                Me.picRWR.Image = Me.imgRWR.Images(10)
            Case "11"
                Me.picRWR.Image = Me.imgRWR.Images(11)
            Case "13"
                Me.picRWR.Image = Me.imgRWR.Images(12)
            Case "15"
                Me.picRWR.Image = Me.imgRWR.Images(13)
            Case "SH"
                Me.picRWR.Image = Me.imgRWR.Images(14)
            Case "C"
                Me.picRWR.Image = Me.imgRWR.Images(15)
            Case "H"
                Me.picRWR.Image = Me.imgRWR.Images(16)
            Case "N"
                Me.picRWR.Image = Me.imgRWR.Images(17)
            Case "P"
                Me.picRWR.Image = Me.imgRWR.Images(18)
            Case Else
                Me.picRWR.Image = Me.imgRWR.Images(0)
        End Select

        ' The table is disposed only after every read from it in this method is done.
        m_dtOPFOR_AAA.Dispose()
        ' blnSelect becomes True only when the full display finished. The error path and the
        ' empty-list exit both leave it unchanged.
        blnSelect = True

    End Sub

    ''' <summary>
    ''' Same flow as Load_OPFOR_AAA but on m_dtOPFOR_SAM_SYS, with 25 detail labels and its own
    ''' error caption.
    ''' </summary>
    Private Sub Load_OPFOR_SAM_SYS()
        Dim i As Integer
        Dim strInFalcon, strCode, strName As String
        strName = ""
        strCode = ""
        Try
            Me.lstName.Items.Clear()
            i = 0
            m_rowPosition = 0
            While m_rowPosition <> m_dtOPFOR_SAM_SYS.Rows.Count
                strInFalcon = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("In Falcon").ToString
                ' The same absence rule applies: only empty, "NO", "No" or "no" hide a row when
                ' chkInFalcon is ticked.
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
                If chkInFalcon.Checked Then
                    If blnInFalcon Then
                        Me.lstName.Items.Add(m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString)
                        ' Each listed entry records its table row, so a row skipped by the filter
                        ' leaves no gap in the list or in arrlist.
                        arrlist(i) = m_rowPosition
                        i = i + 1
                    End If
                ElseIf Not chkInFalcon.Checked Then
                    Me.lstName.Items.Add(m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString)
                    arrlist(i) = m_rowPosition
                    i = i + 1
                End If
                m_rowPosition += 1
            End While
            ' This maps ListPos to the table row, exactly as in the AAA loader.
            m_rowPosition = arrlist(ListPos)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat OPFOR_SAM_SYS) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' If no entries were listed, the method returns before ListPos is applied to lstName.
        If lstName.Items.Count = 0 Then Exit Sub

        Me.lstName.SelectedIndex = ListPos
        strName = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Code").ToString
        If strCode = "" Then
            Me.lblCodeVal.Text = strName
        Else
            Me.lblCodeVal.Text = strName & " / " & strCode
        End If
        ' This layout differs from AAA: Launcher takes lblLineVal9 and the five radar columns fill
        ' labels 11 through 15. Labels 19 through 25 are set by no loader in this file except the
        ' SAM ones, so after an AAA load they keep whatever text they held before.
        Me.lblLineVal1.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Name").ToString
        Me.lblLineVal2.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Code").ToString
        Me.lblLineVal3.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Country").ToString
        Me.lblLineVal4.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Operational").ToString
        Me.lblLineVal5.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("NATO Name").ToString
        Me.lblLineVal6.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("In Falcon").ToString
        Me.lblLineVal7.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Type").ToString
        Me.lblLineVal8.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Missile").ToString
        Me.lblLineVal9.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Launcher").ToString
        Me.lblLineVal10.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Guidance").ToString
        Me.lblLineVal11.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Surveillance radar").ToString
        Me.lblLineVal12.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Height radar").ToString
        Me.lblLineVal13.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("IFF radar").ToString
        Me.lblLineVal14.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Acquisition radar").ToString
        Me.lblLineVal15.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Fire Control radar").ToString
        Me.lblLineVal16.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Fire on move").ToString
        Me.lblLineVal17.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Min Alt").ToString
        Me.lblLineVal18.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Max Alt").ToString
        Me.lblLineVal19.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Min Range").ToString
        Me.lblLineVal20.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Max Range").ToString
        ' These column names must match the SAM system table exactly, including case and spacing
        ' as written, or the lookup throws outside the Try.
        Me.lblLineVal21.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Ready to fire").ToString
        Me.lblLineVal22.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Reload time").ToString
        Me.lblLineVal23.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Engage targets").ToString
        Me.lblLineVal24.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Missiles per target").ToString
        Me.lblLineVal25.Text = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("Note").ToString

        strRWR = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("RWR Symbol").ToString
        strWavName = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("File").ToString
        ' Unlike the missile loader, this reads the acquisition file from the row, so both sound
        ' buttons can appear.
        strWavAcqName = m_dtOPFOR_SAM_SYS.Rows(m_rowPosition).Item("File Acq").ToString
        If strWavName = "" Then
            Me.btnPlay.Visible = False
            Me.lblSearch.Visible = False
        Else
            Me.btnPlay.Visible = True
            Me.lblSearch.Visible = True
        End If
        If strWavAcqName = "" Then
            Me.btnPlayAcq.Visible = False
            Me.lblAcq.Visible = False
        Else
            Me.btnPlayAcq.Visible = True
            Me.lblAcq.Visible = True
        End If

        ' The same symbol-to-image table is used as in the AAA loader, with image 0 as the
        ' fallback for any unknown text.
        Select Case strRWR
            Case ""
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "0"
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "A"
                Me.picRWR.Image = Me.imgRWR.Images(1)
            Case "A1"
                Me.picRWR.Image = Me.imgRWR.Images(2)
            Case "A2"
                Me.picRWR.Image = Me.imgRWR.Images(3)
            Case "2"
                Me.picRWR.Image = Me.imgRWR.Images(4)
            Case "3"
                Me.picRWR.Image = Me.imgRWR.Images(5)
            Case "4"
                Me.picRWR.Image = Me.imgRWR.Images(6)
            Case "5"
                Me.picRWR.Image = Me.imgRWR.Images(7)
            Case "6"
                Me.picRWR.Image = Me.imgRWR.Images(8)
            Case "8"
                Me.picRWR.Image = Me.imgRWR.Images(9)
            Case "10"
                Me.picRWR.Image = Me.imgRWR.Images(10)
            Case "11"
                Me.picRWR.Image = Me.imgRWR.Images(11)
            Case "13"
                Me.picRWR.Image = Me.imgRWR.Images(12)
            Case "15"
                Me.picRWR.Image = Me.imgRWR.Images(13)
            Case "SH"
                Me.picRWR.Image = Me.imgRWR.Images(14)
            Case "C"
                Me.picRWR.Image = Me.imgRWR.Images(15)
            Case "H"
                Me.picRWR.Image = Me.imgRWR.Images(16)
            Case "N"
                Me.picRWR.Image = Me.imgRWR.Images(17)
            Case "P"
                Me.picRWR.Image = Me.imgRWR.Images(18)
            Case Else
                Me.picRWR.Image = Me.imgRWR.Images(0)
        End Select

        ' Disposal happens last, after the labels, sound fields and image have all been read from
        ' the row.
        m_dtOPFOR_SAM_SYS.Dispose()
        ' This is reached only on the success path, as in the other loaders.
        blnSelect = True

    End Sub

    ''' <summary>
    ''' Same flow on m_dtOPFOR_SAM_MSL with 24 detail labels. It never reads an acquisition file
    ''' from the row.
    ''' </summary>
    Private Sub Load_OPFOR_SAM_MSL()
        Dim i As Integer
        Dim strInFalcon, strCode, strName As String
        strName = ""
        strCode = ""
        Try
            Me.lstName.Items.Clear()
            i = 0
            m_rowPosition = 0
            While m_rowPosition <> m_dtOPFOR_SAM_MSL.Rows.Count
                strInFalcon = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("In Falcon").ToString
                ' Rows are hidden by the same four values as in the other two loaders when the box
                ' is ticked.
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
                If chkInFalcon.Checked Then
                    If blnInFalcon Then
                        Me.lstName.Items.Add(m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Name").ToString)
                        arrlist(i) = m_rowPosition
                        i = i + 1
                    End If
                ElseIf Not chkInFalcon.Checked Then
                    Me.lstName.Items.Add(m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Name").ToString)
                    arrlist(i) = m_rowPosition
                    i = i + 1
                End If
                m_rowPosition += 1
            End While
            ' If ListPos is not below the number of listed rows, the arrlist value does not belong
            ' to this load, or the read fails and the Catch reports it.
            m_rowPosition = arrlist(ListPos)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Threat OPFOR_SAM_MSL) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If lstName.Items.Count = 0 Then Exit Sub

        Me.lstName.SelectedIndex = ListPos
        strName = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Name").ToString
        strCode = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Code").ToString
        If strCode = "" Then
            Me.lblCodeVal.Text = strName
        Else
            Me.lblCodeVal.Text = strName & " / " & strCode
        End If
        ' The missile layout puts Guidance in lblLineVal7 and Note in lblLineVal24, so
        ' lblLineVal25 keeps whatever text an earlier SAM system load left there.
        Me.lblLineVal1.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Name").ToString
        Me.lblLineVal2.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Code").ToString
        Me.lblLineVal3.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Country").ToString
        Me.lblLineVal4.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Operational").ToString
        Me.lblLineVal5.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Nato Name").ToString
        Me.lblLineVal6.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("In Falcon").ToString
        Me.lblLineVal7.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Guidance").ToString
        Me.lblLineVal8.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Radar Name").ToString
        Me.lblLineVal9.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Type").ToString
        Me.lblLineVal10.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Stages").ToString
        Me.lblLineVal11.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Boost Time").ToString
        ' Column keys are used exactly as written here and must match the missile table's column
        ' names.
        Me.lblLineVal12.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Lenght").ToString
        Me.lblLineVal13.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Weight").ToString
        Me.lblLineVal14.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Min Alt").ToString
        Me.lblLineVal15.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Max Alt").ToString
        Me.lblLineVal16.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Min Range").ToString
        Me.lblLineVal17.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Max Range").ToString
        Me.lblLineVal18.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Max TGT Speed").ToString
        Me.lblLineVal19.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Speed").ToString
        Me.lblLineVal20.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Max Gs").ToString
        Me.lblLineVal21.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Warhead").ToString
        Me.lblLineVal22.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Lethal Radius").ToString
        Me.lblLineVal23.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Fuse").ToString
        Me.lblLineVal24.Text = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("Note").ToString

        strRWR = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("RWR Symbol").ToString
        strWavName = m_dtOPFOR_SAM_MSL.Rows(m_rowPosition).Item("File").ToString
        ' strWavAcqName is forced empty, so the check below always hides the acquisition button
        ' and its label for missiles.
        strWavAcqName = ""
        If strWavName = "" Then
            Me.btnPlay.Visible = False
            Me.lblSearch.Visible = False
        Else
            Me.btnPlay.Visible = True
            Me.lblSearch.Visible = True
        End If
        If strWavAcqName = "" Then
            Me.btnPlayAcq.Visible = False
            Me.lblAcq.Visible = False
        Else
            Me.btnPlayAcq.Visible = True
            Me.lblAcq.Visible = True
        End If

        ' The same symbol mapping as the other loaders, with image 0 for empty, "0" or any
        ' unlisted symbol.
        Select Case strRWR
            Case ""
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "0"
                Me.picRWR.Image = Me.imgRWR.Images(0)
            Case "A"
                Me.picRWR.Image = Me.imgRWR.Images(1)
            Case "A1"
                Me.picRWR.Image = Me.imgRWR.Images(2)
            Case "A2"
                Me.picRWR.Image = Me.imgRWR.Images(3)
            Case "2"
                Me.picRWR.Image = Me.imgRWR.Images(4)
            Case "3"
                Me.picRWR.Image = Me.imgRWR.Images(5)
            Case "4"
                Me.picRWR.Image = Me.imgRWR.Images(6)
            Case "5"
                Me.picRWR.Image = Me.imgRWR.Images(7)
            Case "6"
                Me.picRWR.Image = Me.imgRWR.Images(8)
            Case "8"
                Me.picRWR.Image = Me.imgRWR.Images(9)
            Case "10"
                Me.picRWR.Image = Me.imgRWR.Images(10)
            Case "11"
                Me.picRWR.Image = Me.imgRWR.Images(11)
            Case "13"
                Me.picRWR.Image = Me.imgRWR.Images(12)
            Case "15"
                Me.picRWR.Image = Me.imgRWR.Images(13)
            Case "SH"
                Me.picRWR.Image = Me.imgRWR.Images(14)
            Case "C"
                Me.picRWR.Image = Me.imgRWR.Images(15)
            Case "H"
                Me.picRWR.Image = Me.imgRWR.Images(16)
            Case "N"
                Me.picRWR.Image = Me.imgRWR.Images(17)
            Case "P"
                Me.picRWR.Image = Me.imgRWR.Images(18)
            Case Else
                Me.picRWR.Image = Me.imgRWR.Images(0)
        End Select

        ' After this call the method reads nothing more from m_dtOPFOR_SAM_MSL.
        m_dtOPFOR_SAM_MSL.Dispose()
        ' This runs only if list building, the empty check and every column read succeeded.
        blnSelect = True

    End Sub

End Class
