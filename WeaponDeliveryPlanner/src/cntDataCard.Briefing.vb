Imports System.IO

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads a mission briefing saved as text (.txt) into arrBriefing and lets clsSortData sort
    ''' its lines into the card. "Mission:" lines go to Mission, lines opening with "Your" or
    ''' "Time" to Task. A title line opens a block that runs to the next empty line: after
    ''' "Package" every line goes to Package (the title is line 1, the flights 2 to 6), after
    ''' "Steerpoints" to STPT (1 to 24) and after "Ordnance" to OrdnanceLead (LeadTable rows 0 up).
    ''' Every other line goes to Weather, which takes the lines it knows by their label (Wind:,
    ''' Temp:, Cloud Base:, ...) and skips the rest. An .html briefing is not read.
    ''' </summary>
    Public Sub ReadBriefing(ByVal fName As String)
        Dim objSort As New clsSortData
        Dim strLine, strWord As String
        Dim intNr As Integer = 0
        Dim i As Integer

        If fName = "" Then Exit Sub
        If Not File.Exists(fName) Then Exit Sub
        If LCase(Path.GetExtension(fName)) <> ".txt" Then Exit Sub

        intLineCount = 0
        For Each strLine In File.ReadAllLines(fName)
            If intLineCount > 500 Then Exit For
            arrBriefing(intLineCount) = strLine
            intLineCount += 1
        Next
        intFileLenght = intLineCount

        If IsNothing(fclsMain.LeadTable) Then ReDim fclsMain.LeadTable(100)
        intOrdLineC = 0
        strPart = ""

        For i = 0 To intFileLenght - 1
            strLine = Trim(arrBriefing(i))
            If strLine = "" Then
                'an empty line ends a block
                strPart = ""
                intNr = 0
            Else
                strWord = strLine.Split(" "c)(0)
                If strPart = "" Then
                    Select Case strWord
                        Case "Mission:"
                            objSort.Mission(strLine)
                        Case "Your", "Time"
                            objSort.Task(strLine, strWord)
                        Case "Package", "Steerpoints", "Ordnance"
                            strPart = strWord
                            intNr = 0
                        Case Else
                            objSort.Weather(strLine)
                    End Select
                End If
                Select Case strPart
                    Case "Package"
                        intNr += 1
                        objSort.Package(strLine, intNr)
                    Case "Steerpoints"
                        ' The title line itself is no steerpoint.
                        If intNr > 0 Then objSort.STPT(strLine, intNr)
                        intNr += 1
                    Case "Ordnance"
                        If intNr > 0 And intOrdLineC <= 100 Then
                            arrOrdLines(intOrdLineC) = strLine
                            objSort.OrdnanceLead(strLine, intOrdLineC)
                            intOrdLineC += 1
                        End If
                        intNr += 1
                End Select
            End If
        Next
        blnGotBriefing = True
    End Sub

End Class
