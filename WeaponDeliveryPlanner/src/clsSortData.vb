' Parses single text lines of a mission briefing into fields on the main form's data card, its
' performance panel and its lead table, with each public method handling one kind of line. Most
' methods also receive a slot number: a package number, a steerpoint number or a lead-table row.
' They write their fields into the matching slot of fclsMain's arrays, overwriting whatever that
' slot held. Cutting relies on the private helpers, which scan 1-based with Mid for the first
' space or colon, and on a repeated pattern: find a delimiter, take Mid up to it, then take Mid
' from it and Trim. The class keeps no state of its own, so the order in which lines arrive
' matters only where two line kinds write the same slot, as the weather cloud lines do.
Imports System.Text.RegularExpressions

''' <summary>
''' Has no fields, so any instance behaves the same and each call depends only on its arguments and
''' on fclsMain's current contents.
''' </summary>
Public Class clsSortData

#Region "Sub/functions"


    ''' <summary>
    ''' Returns the text before the first space, trimmed, by scanning positions 1 to Length-1 with
    ''' Mid. Example: "Package 1" meets the space at position 8 and returns Mid(Line, 1, 8) =
    ''' "Package ", which is trimmed to "Package". The last character is never examined, so a line
    ''' with no space, or whose only space is its last character, yields "".
    ''' </summary>
    Private Function FirstWord(ByVal Line As String) As String

        Dim sTmp As Char
        Dim i As Integer = 1

        'Find the first word of the line
        Do While i <> Line.Length
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then Exit Do
            i += 1
        Loop

        ' Reaching Length means the scan ran out without meeting a space, which is what a
        ' single-word line produces.
        If i = Line.Length Then
            FirstWord = "" : Exit Function
        End If

        ' Mid is 1-based and the length i includes the space itself; Trim then drops it along with
        ' any leading spaces.
        FirstWord = Mid(Line, 1, i)
        FirstWord = Trim(FirstWord)
    End Function

    'Finds position of the first EMPTY SPACE in line
    Private Function FirstSpace(ByVal Line As String) As Integer
        ' Returns the 1-based position of the first space, or Line.Length when no space appears
        ' before the last character. Callers drop a leading word with Mid(Line, FirstSpace(Line),
        ' k) followed by Trim: the cut starts at the space and Trim removes it. When no space is
        ' found, that cut keeps only the final character. If the first character is itself a
        ' space, 1 is returned and the cut removes nothing but that space.
        Dim sTmp As Char
        Dim i As Integer = 1
        Do While i <> Line.Length
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then Exit Do
            i += 1
        Loop
        FirstSpace = i
    End Function

    'Finds the first WORD AND space of the line
    Private Function FirstPhrase(ByVal Line As String) As String

        ' Same scan as FirstWord but stopping at the first colon, which is kept in the result.
        ' "Cloud Base: 3000ft MSL base" returns "Cloud Base:", so Weather can match labels that
        ' contain a space. Returns "" when no colon appears before the last character.
        Dim sTmp As Char
        Dim i As Integer = 1

        'Find the first word of the line
        Do While i <> Line.Length
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = ":" Then Exit Do
            i += 1
        Loop

        If i = Line.Length Then
            FirstPhrase = "" : Exit Function
        End If

        ' Example: for "Temp: 15 deg C." the colon is at 5, and Mid(Line, 1, 5) gives "Temp:".
        FirstPhrase = Mid(Line, 1, i)
        FirstPhrase = Trim(FirstPhrase)
    End Function

    'Finds position of the first DOUBLEPOINT
    Private Function FirstDoublePoint(ByVal Line As String) As Integer
        ' Position of the first colon, or Line.Length when none is found before the last
        ' character; Weather reads each value with Mid(Line, i + 1, k) from this position.
        Dim sTmp As Char
        Dim i As Integer = 1
        Do While i <> Line.Length
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = ":" Then Exit Do
            i += 1
        Loop
        FirstDoublePoint = i
    End Function

#End Region

#Region "Package Sort"

    ''' <summary>
    ''' Strips the label from a mission line and maps the text "NOT A PACKAGE MISSION" to an empty
    ''' string.
    ''' </summary>
    Public Sub Mission(ByVal Line As String)

        Dim strTmp As String
        ' The pattern contains no regex metacharacters, so Regex.Replace removes every literal
        ' "Mission:" in the line, not just a leading one.
        strTmp = Regex.Replace(Line, "Mission:", "")
        strTmp = Trim(strTmp)

        'If an invalid mission is entered the data card is empty for manual input
        If strTmp = "NOT A PACKAGE MISSION" Then
            strTmp = ""
        End If

    End Sub

    ''' <summary>
    ''' Splits a task line at its first colon and keeps the trimmed text after it. Word, supplied by
    ''' the caller, picks the data-card slot. "Your" goes to strTask(0) once a trailing "(Diverted)"
    ''' is removed, and "Time" goes to strTask(1).
    ''' </summary>
    Public Sub Task(ByVal Line As String, ByVal Word As String)

        Dim sTmp1, sTmp2 As String
        Dim cTmp As Char
        Dim i, k As Integer

        i = 1
        ' k is the full length; because Mid clamps its length argument, Mid(Line, i + 1, k) below
        ' returns everything after the colon.
        k = Line.Length
        'Find the first doublepoint of the line
        Do While i <> k
            cTmp = Mid(Line, i, 1)
            If CStr(cTmp) = ":" Then Exit Do
            i += 1
        Loop

        sTmp1 = Mid(Line, 1, i)
        sTmp2 = Mid(Line, i + 1, k)
        'clean up
        sTmp2 = Trim(sTmp2)

        ' The comparison is against the exact word passed in, so the label text of the line itself
        ' plays no part in choosing the slot.
        If Word = "Your" Then
            'Paydirt handling
            If sTmp2.Length > 15 Then
                ' Takes the last 11 characters, from position Length-10 with a length that runs
                ' past the end. "(Diverted)" is 10 characters, so this captures it together with
                ' the space before it, which Trim removes. Example: "Strike Target (Diverted)",
                ' length 24, gives Mid(s, 14, 24) = " (Diverted)". The Length > 15 test keeps the
                ' start position at 6 or more, above Mid's lower limit of 1.
                Dim Tail As String = Mid(sTmp2, sTmp2.Length - 10, sTmp2.Length)
                Tail = Trim(Tail)
                If Tail = "(Diverted)" Then
                    ' Keeps the first Length-10 characters, e.g. "Strike Target " from the
                    ' 24-character example; Trim drops the space left before the removed suffix.
                    sTmp2 = Mid(sTmp2, 1, sTmp2.Length - 10)
                    sTmp2 = Trim(sTmp2)
                End If
            End If
            fclsMain.cntDataCard.strTask(0) = sTmp2

        ElseIf Word = "Time" Then
            ' Any Word other than "Your" or "Time" leaves both task slots untouched.
            fclsMain.cntDataCard.strTask(1) = sTmp2
        End If

    End Sub

    ''' <summary>
    ''' Parses one flight line of a package list into, in order: the first word, a bracketed
    ''' callsign number, the callsign, the aircraft type (with "CCIP" appended when that is the next
    ''' word) and the remaining notes. PackageNr 2 to 6 selects data-card rows 0 to 4; PackageNr 1
    ''' or any other value stores no row. Lines whose first word is "Package" are treated as titles
    ''' and skipped.
    ''' </summary>
    Public Sub Package(ByVal Line As String, ByVal PackageNr As Integer)

        ' Empty lines return before any parsing or label refresh.
        If Line = "" Then Exit Sub

        Dim sTmp As Char
        Dim i, k As Integer
        Dim sRet As String
        Dim sCallSign As String
        Dim sCallSignNr As String
        Dim sCCIP As String
        Dim sTmp1 As String
        Dim sTmp3 As String
        Dim sNotes As String

        '-----------------------------------------------------------------------------------
        'Saves the actual line to sTmp1
        sTmp1 = FirstWord(Line)

        'Find the first word of the line
        i = FirstSpace(Line)

        'Saves the LENGTH of the line
        k = Line.Length
        'Cuts the first word from the line
        sNotes = Mid(Line, i, k)
        ' sNotes now holds everything after the first word. It is consumed word by word below,
        ' each step cutting from the front and re-trimming, so the order of the sections must
        ' match the order of fields in the line.
        sNotes = Trim(sNotes)

        'For lines wich are titels
        If sTmp1 = "Package" Then Exit Sub
        '-----------------------------------------------------------------------------------
        'Callsign Section
        'Find the end of the callsign
        i = 1
        k = sNotes.Length
        ' Scans for the first ")". The number is taken as the characters from position 2 up to
        ' that bracket, so sNotes is expected to start with a one-character opener such as "(".
        ' Example: "(12) Alpha ..." stops at i = 4, and Mid(sNotes, 2, 2) gives "12". The cut
        ' after it starts at i + 1, just past the bracket.
        Do While i <> k
            sTmp = Mid(sNotes, i, 1)
            If CStr(sTmp) = ")" Then Exit Do
            i += 1
        Loop
        'Callsign Number
        sCallSignNr = Mid(sNotes, 2, i - 2)

        'Trim callsign section of the edit string
        sNotes = Mid(sNotes, i + 1, k)
        'Clean up the edit string
        sNotes = Trim(sNotes)

        '----------------------------------------------------------------------------------
        'Callsign
        K = sNotes.Length
        ' K and k are the same variable, since Visual Basic names are case-insensitive. The
        ' callsign is the first word of what follows the bracket.
        sCallSign = FirstWord(sNotes)

        'Cuts the first word from the line and trim the string
        i = FirstSpace(sNotes)
        ' FirstSpace returns the space after the callsign, so Mid from there plus Trim leaves the
        ' text starting at the aircraft type.
        sNotes = Mid(sNotes, i, k)
        sNotes = Trim(sNotes)
        '----------------------------------------------------------------------------------
        'AcType
        K = sNotes.Length
        ' The word now at the front is the aircraft type, which becomes the key for the type
        ' switch below.
        sRet = FirstWord(sNotes)

        'Cuts the first word from the line and trim the string
        i = FirstSpace(sNotes)
        ' After this cut sNotes starts with the word that follows the type; that word is read as
        ' sCCIP below but is not removed until the notes are taken.
        sNotes = Mid(sNotes, i, k)
        sNotes = Trim(sNotes)
        '----------------------------------------------------------------------------------
        'CCIP Section
        sCCIP = FirstWord(sNotes)

        'Build the type name
        If sCCIP = "CCIP" Then
            ' Example: type "F-16C-50" followed by "CCIP" becomes "F-16C-50 CCIP", which matches
            ' none of the cases below, so that flight sets no flag and no column 6 value.
            sRet = sRet & " " & sCCIP
        End If


        'Cleanup of hidden chr
        sRet = Regex.Replace(sRet, Chr(1), " ")
        ' Chr(1), Chr(4) and Chr(16) are turned into spaces rather than deleted so that Trim,
        ' which strips only spaces, can remove them from either end. None of these is a regex
        ' metacharacter, so each pattern matches its single character literally.
        sRet = Regex.Replace(sRet, Chr(4), " ")
        'another F18 hidden chr
        sRet = Regex.Replace(sRet, Chr(16), " ")
        'cleanup
        sRet = Trim(sRet)

        'Handle the F-16 versions with 4.32
        If sRet = "F-16C-52+C" Then
            ' Renames this exact text so that it falls into the "F-16C-52+CFT" case below.
            sRet = "F-16C-52+CFT"
        End If

        'Show packagenumber in OOB
        Select Case sRet
            ' Each listed type runs the same mapping: PackageNr n from 2 to 6 sets blnF16_(n-1)
            ' and writes "1" to strPackage(n-2, 6). For example, PackageNr 4 sets blnF16_3 and row
            ' 2. PackageNr 1, values above 6, and types not listed leave the flags and column 6 as
            ' they were, so a row refilled later by an unlisted type keeps an earlier "1".
            Case "F-16A-15"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16B-15"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If

            Case "F-16C-25"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-30"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-32"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-40"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16D-40"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-42"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-50"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-52"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16C-52+"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            ' Reached both by this exact text and by "F-16C-52+C" after the rename above;
            ' "F-16C-52+" is matched separately because Select Case compares whole strings.
            Case "F-16C-52+CFT"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16D-52"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16A-MLU"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16AM-BE"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16AM-DK"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16AM-NL"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
            Case "F-16AM-NO"
                If PackageNr = 2 Then
                    fclsMain.cntDataCard.blnF16_1 = True
                    fclsMain.cntDataCard.strPackage(0, 6) = "1"
                ElseIf PackageNr = 3 Then
                    fclsMain.cntDataCard.blnF16_2 = True
                    fclsMain.cntDataCard.strPackage(1, 6) = "1"
                ElseIf PackageNr = 4 Then
                    fclsMain.cntDataCard.blnF16_3 = True
                    fclsMain.cntDataCard.strPackage(2, 6) = "1"
                ElseIf PackageNr = 5 Then
                    fclsMain.cntDataCard.blnF16_4 = True
                    fclsMain.cntDataCard.strPackage(3, 6) = "1"
                ElseIf PackageNr = 6 Then
                    fclsMain.cntDataCard.blnF16_5 = True
                    fclsMain.cntDataCard.strPackage(4, 6) = "1"
                End If
        End Select

        '----------------------------------------------------------------------------------
        'Cuts the first word from the line and trimmstring
        i = FirstSpace(sNotes)
        ' Skips the word that follows the type, the one read as sCCIP, whether or not it was
        ' "CCIP", and keeps the rest as notes. k still holds the length measured before the type
        ' was cut, which exceeds the current length, so Mid simply stops at the end.
        sTmp3 = Mid(sNotes, i, k)
        sTmp3 = Trim(sTmp3)

        '-----------------------------------------------------------------------------------
        'Send to Datacard
        Select Case PackageNr
            ' Package number 1 has no data-card row; rows 0 to 4 correspond to package numbers 2
            ' to 6.
            Case 1
                'Do Nothing
            Case 2
                ' Column layout of each row: 0 is the first word of the line, 1 the callsign
                ' number, 2 the callsign, 3 the aircraft type, 4 the row's position as text and 5
                ' the notes. Column 6 is written only by the type switch above.
                fclsMain.cntDataCard.strPackage(0, 0) = sTmp1
                fclsMain.cntDataCard.strPackage(0, 1) = sCallSignNr
                fclsMain.cntDataCard.strPackage(0, 2) = sCallSign
                fclsMain.cntDataCard.strPackage(0, 3) = sRet
                ' Column 4 is the 1-based row position, PackageNr - 1, stored as a string.
                fclsMain.cntDataCard.strPackage(0, 4) = "1"
                fclsMain.cntDataCard.strPackage(0, 5) = sTmp3
            Case 3
                fclsMain.cntDataCard.strPackage(1, 0) = sTmp1
                fclsMain.cntDataCard.strPackage(1, 1) = sCallSignNr
                fclsMain.cntDataCard.strPackage(1, 2) = sCallSign
                fclsMain.cntDataCard.strPackage(1, 3) = sRet
                fclsMain.cntDataCard.strPackage(1, 4) = "2"
                fclsMain.cntDataCard.strPackage(1, 5) = sTmp3
            Case 4
                fclsMain.cntDataCard.strPackage(2, 0) = sTmp1
                fclsMain.cntDataCard.strPackage(2, 1) = sCallSignNr
                fclsMain.cntDataCard.strPackage(2, 2) = sCallSign
                fclsMain.cntDataCard.strPackage(2, 3) = sRet
                fclsMain.cntDataCard.strPackage(2, 4) = "3"
                fclsMain.cntDataCard.strPackage(2, 5) = sTmp3
            Case 5
                fclsMain.cntDataCard.strPackage(3, 0) = sTmp1
                fclsMain.cntDataCard.strPackage(3, 1) = sCallSignNr
                fclsMain.cntDataCard.strPackage(3, 2) = sCallSign
                fclsMain.cntDataCard.strPackage(3, 3) = sRet
                fclsMain.cntDataCard.strPackage(3, 4) = "4"
                fclsMain.cntDataCard.strPackage(3, 5) = sTmp3
            Case 6
                fclsMain.cntDataCard.strPackage(4, 0) = sTmp1
                fclsMain.cntDataCard.strPackage(4, 1) = sCallSignNr
                fclsMain.cntDataCard.strPackage(4, 2) = sCallSign
                fclsMain.cntDataCard.strPackage(4, 3) = sRet
                fclsMain.cntDataCard.strPackage(4, 4) = "5"
                fclsMain.cntDataCard.strPackage(4, 5) = sTmp3
        End Select

        ' Refreshes all five labels on each call that gets past the two early exits, so rows not
        ' yet filled show whatever column 0 currently holds for them.
        fclsMain.cntDataCard.rbnCallsign1.Text = fclsMain.cntDataCard.strPackage(0, 0)
        fclsMain.cntDataCard.rbnCallsign2.Text = fclsMain.cntDataCard.strPackage(1, 0)
        fclsMain.cntDataCard.rbnCallsign3.Text = fclsMain.cntDataCard.strPackage(2, 0)
        fclsMain.cntDataCard.rbnCallsign4.Text = fclsMain.cntDataCard.strPackage(3, 0)
        fclsMain.cntDataCard.rbnCallsign5.Text = fclsMain.cntDataCard.strPackage(4, 0)
    End Sub

#End Region

#Region "STPT Sort"


    'new STPT function
    Public Sub STPT(ByVal Line As String, ByVal Nr As Integer)
        ' Parses one steerpoint line into seven fields of the array selected by Nr (1 to 24
        ' selects arrSTPT1 to arrSTPT24). The fields are: 0 descriptor, 1 number, 2 ETA, 3 speed,
        ' 4 heading, 5 altitude after AltCorrection, and 6 the remaining text. The first word of
        ' the line is discarded first. Example: "W Turn Pt 3 1205 450 270 20M 35" yields "Turn
        ' Pt", "3", "1205", "450", "270", "2000" and "35". An Nr outside 1 to 24 still runs the
        ' parsing but stores nothing.
        Dim sTmp As Char
        Dim i, k As Integer

        ' k starts as the full length and is reset after most cuts. Where it is not reset, the
        ' older, larger value still reaches the end of the shorter line because Mid clamps its
        ' length.
        k = Line.Length
        i = 1


        '---------- FIND Waypoint descriptor ---------------------------------------------
        'Find the first word of the line
        i = FirstSpace(Line)

        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        k = Line.Length

        Dim sTmp1 As String
        ' The descriptor word. The switch below expands three two-word descriptors and renames
        ' "--"; any other word is stored unchanged.
        sTmp1 = FirstWord(Line)

        'Find the first word of the line
        i = FirstSpace(Line)

        '---------- FIND Waypoint Descriptor ---------------------------------------------
        'Fill Data table
        Select Case sTmp1
            ' For two-word descriptors both words are cut. The first Mid and Trim drop "Push"; the
            ' second Mid drops the next word but is not trimmed, so Line starts with a space. The
            ' shared cut after the Nr switch then finds that space at position 1 and only trims,
            ' rather than removing the waypoint number. Example: "Push Pt 3 ..." becomes "Pt 3
            ' ..." and then " 3 ...".
            Case "Push"
                sTmp1 = "Push Pt"
                'Cuts the first word from the line
                Line = Mid(Line, i, k)
                'Clean up the edit string
                Line = Trim(Line)
                'Define the new length of the string
                i = FirstSpace(Line)
                k = Line.Length
                ' Line keeps its leading space here; the shared cut after the Nr switch relies on
                ' it.
                Line = Mid(Line, i, k)
            Case "Pre"
                sTmp1 = "Pre IP"
                'Cuts the first word from the line
                Line = Mid(Line, i, k)
                'Clean up the edit string
                Line = Trim(Line)
                'Define the new length of the string
                i = FirstSpace(Line)
                k = Line.Length
                Line = Mid(Line, i, k)
            Case "Turn"
                sTmp1 = "Turn Pt"
                'Cuts the first word from the line
                Line = Mid(Line, i, k)
                'Clean up the edit string
                Line = Trim(Line)
                'Define the new length of the string
                i = FirstSpace(Line)
                k = Line.Length
                Line = Mid(Line, i, k)
            ' "--" is stored as "Nav" but not cut here; the shared cut after the switch removes it
            ' because it is still the first word.
            Case "--"
                sTmp1 = "Nav"
        End Select
        ' Slot 0 of the selected array gets the descriptor; the same Nr switch repeats below for
        ' each later field.
        Select Case Nr
            Case 1
                fclsMain.cntDataCard.arrSTPT1(0) = sTmp1
            Case 2
                fclsMain.cntDataCard.arrSTPT2(0) = sTmp1
            Case 3
                fclsMain.cntDataCard.arrSTPT3(0) = sTmp1
            Case 4
                fclsMain.cntDataCard.arrSTPT4(0) = sTmp1
            Case 5
                fclsMain.cntDataCard.arrSTPT5(0) = sTmp1
            Case 6
                fclsMain.cntDataCard.arrSTPT6(0) = sTmp1
            Case 7
                fclsMain.cntDataCard.arrSTPT7(0) = sTmp1
            Case 8
                fclsMain.cntDataCard.arrSTPT8(0) = sTmp1
            Case 9
                fclsMain.cntDataCard.arrSTPT9(0) = sTmp1
            Case 10
                fclsMain.cntDataCard.arrSTPT10(0) = sTmp1
            Case 11
                fclsMain.cntDataCard.arrSTPT11(0) = sTmp1
            Case 12
                fclsMain.cntDataCard.arrSTPT12(0) = sTmp1
            Case 13
                fclsMain.cntDataCard.arrSTPT13(0) = sTmp1
            Case 14
                fclsMain.cntDataCard.arrSTPT14(0) = sTmp1
            Case 15
                fclsMain.cntDataCard.arrSTPT15(0) = sTmp1
            Case 16
                fclsMain.cntDataCard.arrSTPT16(0) = sTmp1
            Case 17
                fclsMain.cntDataCard.arrSTPT17(0) = sTmp1
            Case 18
                fclsMain.cntDataCard.arrSTPT18(0) = sTmp1
            Case 19
                fclsMain.cntDataCard.arrSTPT19(0) = sTmp1
            Case 20
                fclsMain.cntDataCard.arrSTPT20(0) = sTmp1
            Case 21
                fclsMain.cntDataCard.arrSTPT21(0) = sTmp1
            Case 22
                fclsMain.cntDataCard.arrSTPT22(0) = sTmp1
            Case 23
                fclsMain.cntDataCard.arrSTPT23(0) = sTmp1
            Case 24
                fclsMain.cntDataCard.arrSTPT24(0) = sTmp1

        End Select


        'Find the first word of the line
        i = FirstSpace(Line)

        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        i = 1
        ' Line now begins with the waypoint number and k is its new length; each field loop below
        ' scans positions 1 to k-1 for the next space.
        k = Line.Length

        '---------- FIND Waypoint NUMBER -------------------------------------------------
        'Find the first word of the line
        Do While i <> k
            ' On the first space, the text before it is stored as the field, and Exit Do leaves i
            ' on that space so the cut after the loop starts there. If no space appears before the
            ' last character, this field stores nothing and i ends at k, so the following cut
            ' keeps only the last character. The ETA, speed, heading and altitude loops follow the
            ' same rule.
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then

                'Cuts WP number from the line
                sTmp1 = Mid(Line, 1, i)
                sTmp1 = Trim(sTmp1)

                ' Index 1: the waypoint number, as text.
                Select Case Nr
                    Case 1
                        fclsMain.cntDataCard.arrSTPT1(1) = sTmp1
                    Case 2
                        fclsMain.cntDataCard.arrSTPT2(1) = sTmp1
                    Case 3
                        fclsMain.cntDataCard.arrSTPT3(1) = sTmp1
                    Case 4
                        fclsMain.cntDataCard.arrSTPT4(1) = sTmp1
                    Case 5
                        fclsMain.cntDataCard.arrSTPT5(1) = sTmp1
                    Case 6
                        fclsMain.cntDataCard.arrSTPT6(1) = sTmp1
                    Case 7
                        fclsMain.cntDataCard.arrSTPT7(1) = sTmp1
                    Case 8
                        fclsMain.cntDataCard.arrSTPT8(1) = sTmp1
                    Case 9
                        fclsMain.cntDataCard.arrSTPT9(1) = sTmp1
                    Case 10
                        fclsMain.cntDataCard.arrSTPT10(1) = sTmp1
                    Case 11
                        fclsMain.cntDataCard.arrSTPT11(1) = sTmp1
                    Case 12
                        fclsMain.cntDataCard.arrSTPT12(1) = sTmp1
                    Case 13
                        fclsMain.cntDataCard.arrSTPT13(1) = sTmp1
                    Case 14
                        fclsMain.cntDataCard.arrSTPT14(1) = sTmp1
                    Case 15
                        fclsMain.cntDataCard.arrSTPT15(1) = sTmp1
                    Case 16
                        fclsMain.cntDataCard.arrSTPT16(1) = sTmp1
                    Case 17
                        fclsMain.cntDataCard.arrSTPT17(1) = sTmp1
                    Case 18
                        fclsMain.cntDataCard.arrSTPT18(1) = sTmp1
                    Case 19
                        fclsMain.cntDataCard.arrSTPT19(1) = sTmp1
                    Case 20
                        fclsMain.cntDataCard.arrSTPT20(1) = sTmp1
                    Case 21
                        fclsMain.cntDataCard.arrSTPT21(1) = sTmp1
                    Case 22
                        fclsMain.cntDataCard.arrSTPT22(1) = sTmp1
                    Case 23
                        fclsMain.cntDataCard.arrSTPT23(1) = sTmp1
                    Case 24
                        fclsMain.cntDataCard.arrSTPT24(1) = sTmp1
                End Select
                ' Leaving the loop here keeps i at the space; the cut below depends on it.
                Exit Do
            End If
            i += 1
        Loop
        '---------- FIND Waypoint NUMBER -------------------------------------------------

        'Cleanup of data string
        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        i = 1
        ' Line now begins with the ETA.
        k = Line.Length

        '---------- FIND Waypoint ETA ----------------------------------------------------
        'Find the first word of the line
        Do While i <> k
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then

                sTmp1 = Mid(Line, 1, i)
                sTmp1 = Trim(sTmp1)

                ' Index 2: the ETA, stored exactly as it appears in the line.
                Select Case Nr
                    Case 1
                        fclsMain.cntDataCard.arrSTPT1(2) = sTmp1
                    Case 2
                        fclsMain.cntDataCard.arrSTPT2(2) = sTmp1
                    Case 3
                        fclsMain.cntDataCard.arrSTPT3(2) = sTmp1
                    Case 4
                        fclsMain.cntDataCard.arrSTPT4(2) = sTmp1
                    Case 5
                        fclsMain.cntDataCard.arrSTPT5(2) = sTmp1
                    Case 6
                        fclsMain.cntDataCard.arrSTPT6(2) = sTmp1
                    Case 7
                        fclsMain.cntDataCard.arrSTPT7(2) = sTmp1
                    Case 8
                        fclsMain.cntDataCard.arrSTPT8(2) = sTmp1
                    Case 9
                        fclsMain.cntDataCard.arrSTPT9(2) = sTmp1
                    Case 10
                        fclsMain.cntDataCard.arrSTPT10(2) = sTmp1
                    Case 11
                        fclsMain.cntDataCard.arrSTPT11(2) = sTmp1
                    Case 12
                        fclsMain.cntDataCard.arrSTPT12(2) = sTmp1
                    Case 13
                        fclsMain.cntDataCard.arrSTPT13(2) = sTmp1
                    Case 14
                        fclsMain.cntDataCard.arrSTPT14(2) = sTmp1
                    Case 15
                        fclsMain.cntDataCard.arrSTPT15(2) = sTmp1
                    Case 16
                        fclsMain.cntDataCard.arrSTPT16(2) = sTmp1
                    Case 17
                        fclsMain.cntDataCard.arrSTPT17(2) = sTmp1
                    Case 18
                        fclsMain.cntDataCard.arrSTPT18(2) = sTmp1
                    Case 19
                        fclsMain.cntDataCard.arrSTPT19(2) = sTmp1
                    Case 20
                        fclsMain.cntDataCard.arrSTPT20(2) = sTmp1
                    Case 21
                        fclsMain.cntDataCard.arrSTPT21(2) = sTmp1
                    Case 22
                        fclsMain.cntDataCard.arrSTPT22(2) = sTmp1
                    Case 23
                        fclsMain.cntDataCard.arrSTPT23(2) = sTmp1
                    Case 24
                        fclsMain.cntDataCard.arrSTPT24(2) = sTmp1
                End Select
                Exit Do
            End If
            i += 1
        Loop
        '---------- FIND Waypoint ETA ----------------------------------------------------

        'Cleanup of data string
        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        i = 1
        ' Line now begins with the speed.
        k = Line.Length

        '---------- FIND Waypoint Speed ----------------------------------------------------
        'Find the first word of the line
        Do While i <> k
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then

                sTmp1 = Mid(Line, 1, i)
                sTmp1 = Trim(sTmp1)

                ' Index 3: the speed.
                Select Case Nr
                    Case 1
                        fclsMain.cntDataCard.arrSTPT1(3) = sTmp1
                    Case 2
                        fclsMain.cntDataCard.arrSTPT2(3) = sTmp1
                    Case 3
                        fclsMain.cntDataCard.arrSTPT3(3) = sTmp1
                    Case 4
                        fclsMain.cntDataCard.arrSTPT4(3) = sTmp1
                    Case 5
                        fclsMain.cntDataCard.arrSTPT5(3) = sTmp1
                    Case 6
                        fclsMain.cntDataCard.arrSTPT6(3) = sTmp1
                    Case 7
                        fclsMain.cntDataCard.arrSTPT7(3) = sTmp1
                    Case 8
                        fclsMain.cntDataCard.arrSTPT8(3) = sTmp1
                    Case 9
                        fclsMain.cntDataCard.arrSTPT9(3) = sTmp1
                    Case 10
                        fclsMain.cntDataCard.arrSTPT10(3) = sTmp1
                    Case 11
                        fclsMain.cntDataCard.arrSTPT11(3) = sTmp1
                    Case 12
                        fclsMain.cntDataCard.arrSTPT12(3) = sTmp1
                    Case 13
                        fclsMain.cntDataCard.arrSTPT13(3) = sTmp1
                    Case 14
                        fclsMain.cntDataCard.arrSTPT14(3) = sTmp1
                    Case 15
                        fclsMain.cntDataCard.arrSTPT15(3) = sTmp1
                    Case 16
                        fclsMain.cntDataCard.arrSTPT16(3) = sTmp1
                    Case 17
                        fclsMain.cntDataCard.arrSTPT17(3) = sTmp1
                    Case 18
                        fclsMain.cntDataCard.arrSTPT18(3) = sTmp1
                    Case 19
                        fclsMain.cntDataCard.arrSTPT19(3) = sTmp1
                    Case 20
                        fclsMain.cntDataCard.arrSTPT20(3) = sTmp1
                    Case 21
                        fclsMain.cntDataCard.arrSTPT21(3) = sTmp1
                    Case 22
                        fclsMain.cntDataCard.arrSTPT22(3) = sTmp1
                    Case 23
                        fclsMain.cntDataCard.arrSTPT23(3) = sTmp1
                    Case 24
                        fclsMain.cntDataCard.arrSTPT24(3) = sTmp1
                End Select
                Exit Do
            End If
            i += 1
        Loop
        '---------- FIND Waypoint Speed ----------------------------------------------------

        'Cleanup of data string
        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        i = 1
        ' Line now begins with the heading.
        k = Line.Length

        '---------- FIND Waypoint Heading ----------------------------------------------------
        'Find the first word of the line
        Do While i <> k
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then

                sTmp1 = Mid(Line, 1, i)
                sTmp1 = Trim(sTmp1)

                ' Index 4: the heading.
                Select Case Nr
                    Case 1
                        fclsMain.cntDataCard.arrSTPT1(4) = sTmp1
                    Case 2
                        fclsMain.cntDataCard.arrSTPT2(4) = sTmp1
                    Case 3
                        fclsMain.cntDataCard.arrSTPT3(4) = sTmp1
                    Case 4
                        fclsMain.cntDataCard.arrSTPT4(4) = sTmp1
                    Case 5
                        fclsMain.cntDataCard.arrSTPT5(4) = sTmp1
                    Case 6
                        fclsMain.cntDataCard.arrSTPT6(4) = sTmp1
                    Case 7
                        fclsMain.cntDataCard.arrSTPT7(4) = sTmp1
                    Case 8
                        fclsMain.cntDataCard.arrSTPT8(4) = sTmp1
                    Case 9
                        fclsMain.cntDataCard.arrSTPT9(4) = sTmp1
                    Case 10
                        fclsMain.cntDataCard.arrSTPT10(4) = sTmp1
                    Case 11
                        fclsMain.cntDataCard.arrSTPT11(4) = sTmp1
                    Case 12
                        fclsMain.cntDataCard.arrSTPT12(4) = sTmp1
                    Case 13
                        fclsMain.cntDataCard.arrSTPT13(4) = sTmp1
                    Case 14
                        fclsMain.cntDataCard.arrSTPT14(4) = sTmp1
                    Case 15
                        fclsMain.cntDataCard.arrSTPT15(4) = sTmp1
                    Case 16
                        fclsMain.cntDataCard.arrSTPT16(4) = sTmp1
                    Case 17
                        fclsMain.cntDataCard.arrSTPT17(4) = sTmp1
                    Case 18
                        fclsMain.cntDataCard.arrSTPT18(4) = sTmp1
                    Case 19
                        fclsMain.cntDataCard.arrSTPT19(4) = sTmp1
                    Case 20
                        fclsMain.cntDataCard.arrSTPT20(4) = sTmp1
                    Case 21
                        fclsMain.cntDataCard.arrSTPT21(4) = sTmp1
                    Case 22
                        fclsMain.cntDataCard.arrSTPT22(4) = sTmp1
                    Case 23
                        fclsMain.cntDataCard.arrSTPT23(4) = sTmp1
                    Case 24
                        fclsMain.cntDataCard.arrSTPT24(4) = sTmp1
                End Select
                Exit Do
            End If
            i += 1
        Loop
        '---------- FIND Waypoint Heading ----------------------------------------------------

        'Cleanup of data string
        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)
        'Define the new length of the string
        i = 1
        ' Line now begins with the altitude; after it, only the distance text remains for slot 6.
        k = Line.Length

        '---------- FIND Waypoint Altitude ----------------------------------------------------
        'Find the first word of the line
        Do While i <> k
            sTmp = Mid(Line, i, 1)
            If CStr(sTmp) = " " Then

                sTmp1 = Mid(Line, 1, i)
                sTmp1 = Trim(sTmp1)

                'Check for "m" and "A", and cut the AGL"m" replacing
                sTmp1 = AltCorrection(sTmp1)

                ' Index 5 receives the converted altitude, e.g. "20M" stored as "2000".
                Select Case Nr
                    Case 1
                        fclsMain.cntDataCard.arrSTPT1(5) = sTmp1
                    Case 2
                        fclsMain.cntDataCard.arrSTPT2(5) = sTmp1
                    Case 3
                        fclsMain.cntDataCard.arrSTPT3(5) = sTmp1
                    Case 4
                        fclsMain.cntDataCard.arrSTPT4(5) = sTmp1
                    Case 5
                        fclsMain.cntDataCard.arrSTPT5(5) = sTmp1
                    Case 6
                        fclsMain.cntDataCard.arrSTPT6(5) = sTmp1
                    Case 7
                        fclsMain.cntDataCard.arrSTPT7(5) = sTmp1
                    Case 8
                        fclsMain.cntDataCard.arrSTPT8(5) = sTmp1
                    Case 9
                        fclsMain.cntDataCard.arrSTPT9(5) = sTmp1
                    Case 10
                        fclsMain.cntDataCard.arrSTPT10(5) = sTmp1
                    Case 11
                        fclsMain.cntDataCard.arrSTPT11(5) = sTmp1
                    Case 12
                        fclsMain.cntDataCard.arrSTPT12(5) = sTmp1
                    Case 13
                        fclsMain.cntDataCard.arrSTPT13(5) = sTmp1
                    Case 14
                        fclsMain.cntDataCard.arrSTPT14(5) = sTmp1
                    Case 15
                        fclsMain.cntDataCard.arrSTPT15(5) = sTmp1
                    Case 16
                        fclsMain.cntDataCard.arrSTPT16(5) = sTmp1
                    Case 17
                        fclsMain.cntDataCard.arrSTPT17(5) = sTmp1
                    Case 18
                        fclsMain.cntDataCard.arrSTPT18(5) = sTmp1
                    Case 19
                        fclsMain.cntDataCard.arrSTPT19(5) = sTmp1
                    Case 20
                        fclsMain.cntDataCard.arrSTPT20(5) = sTmp1
                    Case 21
                        fclsMain.cntDataCard.arrSTPT21(5) = sTmp1
                    Case 22
                        fclsMain.cntDataCard.arrSTPT22(5) = sTmp1
                    Case 23
                        fclsMain.cntDataCard.arrSTPT23(5) = sTmp1
                    Case 24
                        fclsMain.cntDataCard.arrSTPT24(5) = sTmp1
                End Select
                Exit Do
            End If
            i += 1
        Loop
        '---------- FIND Waypoint Altitute ----------------------------------------------------

        'Cleanup of data string
        'Cuts the first word from the line
        Line = Mid(Line, i, k)
        'Clean up the edit string
        Line = Trim(Line)

        '---------- FIND Waypoint DISTANCE -----------------------------------------------
        Select Case Nr
            ' Index 6: everything left after the altitude, trimmed, including any further words,
            ' since no space scan is done for this last field.
            Case 1
                fclsMain.cntDataCard.arrSTPT1(6) = Line
            Case 2
                fclsMain.cntDataCard.arrSTPT2(6) = Line
            Case 3
                fclsMain.cntDataCard.arrSTPT3(6) = Line
            Case 4
                fclsMain.cntDataCard.arrSTPT4(6) = Line
            Case 5
                fclsMain.cntDataCard.arrSTPT5(6) = Line
            Case 6
                fclsMain.cntDataCard.arrSTPT6(6) = Line
            Case 7
                fclsMain.cntDataCard.arrSTPT7(6) = Line
            Case 8
                fclsMain.cntDataCard.arrSTPT8(6) = Line
            Case 9
                fclsMain.cntDataCard.arrSTPT9(6) = Line
            Case 10
                fclsMain.cntDataCard.arrSTPT10(6) = Line
            Case 11
                fclsMain.cntDataCard.arrSTPT11(6) = Line
            Case 12
                fclsMain.cntDataCard.arrSTPT12(6) = Line
            Case 13
                fclsMain.cntDataCard.arrSTPT13(6) = Line
            Case 14
                fclsMain.cntDataCard.arrSTPT14(6) = Line
            Case 15
                fclsMain.cntDataCard.arrSTPT15(6) = Line
            Case 16
                fclsMain.cntDataCard.arrSTPT16(6) = Line
            Case 17
                fclsMain.cntDataCard.arrSTPT17(6) = Line
            Case 18
                fclsMain.cntDataCard.arrSTPT18(6) = Line
            Case 19
                fclsMain.cntDataCard.arrSTPT19(6) = Line
            Case 20
                fclsMain.cntDataCard.arrSTPT20(6) = Line
            Case 21
                fclsMain.cntDataCard.arrSTPT21(6) = Line
            Case 22
                fclsMain.cntDataCard.arrSTPT22(6) = Line
            Case 23
                fclsMain.cntDataCard.arrSTPT23(6) = Line
            Case 24
                fclsMain.cntDataCard.arrSTPT24(6) = Line
        End Select

    End Sub

    ''' <summary>
    ''' Expands an altitude token by its final character: a trailing "M" or "A" is replaced by "00",
    ''' so the number before it is read in hundreds. Replace acts on every occurrence in the token,
    ''' not only on the last character.
    ''' </summary>
    Private Function AltCorrection(ByVal Alt As String) As String

        'Check for "m" 
        Dim sret As String
        Dim sTmp As Char
        sTmp = Right(Alt, 1)

        Select Case CStr(sTmp)
            Case "M"
                ' Example: "20M" becomes "2000".
                sret = Replace(Alt, "M", "00")
            Case "A"
                ' For "A", the text "0." is removed first and then "A" becomes "00": "0.5A" gives
                ' "5A" and then "500".
                Alt = Replace(Alt, "0.", "")
                sret = Replace(Alt, "A", "00")
            Case Else
                ' Any other last character, including a digit, returns the token unchanged.
                sret = Alt     'special for target inserted as an WP
        End Select

        Return sret
    End Function

#End Region

#Region "LEAD FUNCTIONS"

    ''' <summary>
    ''' Reads one ordnance line and fills LeadTable(LineNumber) with the weapon's index in
    ''' WeaponDataEntries, the count and that weapon's DamageType. The text before the first double
    ''' space is split into a count, one further word that is dropped, and the weapon name, which
    ''' must equal a Name in WeaponDataEntries exactly. Gun lines ("20mm M61") return before
    ''' anything is written. LineNumber must be a valid index of LeadTable.
    ''' </summary>
    Public Sub OrdnanceLead(ByVal Line As String, ByVal LineNumber As Integer)

        Dim sTmp As Char
        Dim num, k, WpnID, [Type], Amount As Integer
        Dim sType, sTmp1, sTmp2, sTmp3 As String

        k = 1
        num = Line.Length
        sTmp = Nothing

        'Define name and count
        Dim space As Integer = 0
        ' Scans for two spaces in a row. The space counter tracks consecutive spaces and is reset
        ' by any other character, so k stops on the second space of the first double space.
        ' Without one, k ends at the line length.
        Do While k <> num
            sTmp = Mid(Line, k, 1)
            If CStr(sTmp) = " " Then
                space = space + 1
                If space = 2 Then Exit Do
            Else
                space = 0
            End If
            k += 1
        Loop

        'Find Space between count and name
        sTmp1 = Mid(Line, 1, k)
        ' The text before the double space, e.g. "2 x NAME" from "2 x NAME  more", holds the count
        ' and the name.
        sTmp1 = Trim(sTmp1)
        'Save name to sTmp2
        sTmp2 = Mid(Line, k, num)
        sTmp2 = Trim(sTmp2)
        'Save the amount of Bombs

        sTmp3 = FirstWord(sTmp1)
        ' A non-numeric first word leaves Amount at its default of 0.
        If IsNumeric(sTmp3) Then Amount = CInt(sTmp3)

        'Find the first word of the line
        k = FirstSpace(sTmp1)

        'Cuts the first word
        num = sTmp1.Length

        ' Drops the count: "2 x NAME" becomes "x NAME".
        sTmp1 = Mid(sTmp1, k, num)
        sTmp1 = Trim(sTmp1)

        'Find the first word of the line
        k = FirstSpace(sTmp1)

        'Cuts the first word from the line
        num = sTmp1.Length
        ' Drops the next word, leaving the weapon name, which may itself contain spaces: "x NAME"
        ' becomes "NAME".
        sTmp1 = Mid(sTmp1, k, num)
        sTmp1 = Trim(sTmp1)

        'Save name to sType
        sType = Trim(sTmp1)

        'Cancel the data extraction of Gun Lines
        If sType = "20mm M61" Then Exit Sub

        Dim j As Integer
        Dim sName As String
        ' Linear search for the first entry whose Name equals sType exactly. WpnID starts at 0, so
        ' a name with no match is recorded as entry 0 and takes entry 0's DamageType.
        For j = 0 To fclsMain.WeaponDataEntries.Length - 1

            'Save name to sName
            sName = CStr(fclsMain.WeaponDataEntries(j).Name)
            If sType = sName Then
                WpnID = j
                Exit For
            End If
        Next
        'Save DamageType
        [Type] = fclsMain.WeaponDataEntries(WpnID).DamageType

        fclsMain.LeadTable(LineNumber).WpnID = WpnID
        fclsMain.LeadTable(LineNumber).Amount = Amount
        ' All three fields of this row are overwritten on each call that reaches here, so a
        ' LineNumber passed twice keeps only the later line.
        fclsMain.LeadTable(LineNumber).Type = [Type]

        'clean up risk of wrong class type for A6, AV8, *H
        fclsMain.cntDataCard.strOrdnanceNr1(2, 0) = Trim(fclsMain.cntDataCard.strOrdnanceNr1(2, 0))
        ' Trims column 0 of ordnance rows 2, 3 and 6 in place on each call that gets past the
        ' gun-line exit, whatever the line contained.
        fclsMain.cntDataCard.strOrdnanceNr1(3, 0) = Trim(fclsMain.cntDataCard.strOrdnanceNr1(3, 0))
        fclsMain.cntDataCard.strOrdnanceNr1(6, 0) = Trim(fclsMain.cntDataCard.strOrdnanceNr1(6, 0))
    End Sub

    Public Sub OrdnanceElement(ByVal Line As String)

    End Sub

#End Region

#Region "Weather and AWACS Sort"

    ''' <summary>
    ''' Parses one weather line by its label, meaning the text up to and including the first colon,
    ''' into strWeather slots on the data card. Wind and temperature also go to the performance
    ''' panel's text boxes. The slots are: 0 situation, 1 wind direction, 2 wind speed, 3
    ''' temperature, 4 cloud base, and 5 cloud cover or contrail layer. Unit text is removed with
    ''' Replace, so values become bare numbers when the line uses the expected wording; unlisted
    ''' labels are ignored.
    ''' </summary>
    Public Sub Weather(ByVal Line As String)

        Dim i As Integer = 1
        Dim k As Integer
        Dim sTmp1 As String
        Dim sTmp2, sTmp3, sTmp4 As String
        Dim cTmp As Char
        Dim sRet As String = ""

        ' An empty line returns before the helpers run and leaves every slot untouched.
        If Line = "" Then Exit Sub

        'Define the END of the string
        k = Line.Length
        'Find the first word(+ doublepoint) of the line
        sTmp1 = FirstPhrase(Line)
        ' Position of the colon that ends the label; each branch reads its value with Mid(Line, i
        ' + 1, k).
        i = FirstDoublePoint(Line)

        ' Labels must match the whole FirstPhrase result, colon included, so "Cloud Base:" and
        ' "Clouds:" reach different branches.
        Select Case sTmp1
            Case "Situation:"
                ' Everything after the colon, trimmed, goes to slot 0 unchanged.
                sRet = Mid(Line, i + 1, k)
                sRet = Trim(sRet)
                'english standard
                fclsMain.cntDataCard.strWeather(0) = sRet

            Case "Wind:"
                Dim sTmp, sTmp5, sTmp6, sTmp7 As String

                sTmp = " deg @ "
                sTmp5 = "/"
                sTmp6 = "kts."
                sTmp7 = ""

                sRet = Mid(Line, i + 1, k)
                ' Turns " 270 deg @ 12 kts." into " 270/12 ": " deg @ " becomes the separator "/"
                ' and "kts." is removed. The Trim below drops the leftover spaces, giving
                ' "270/12".
                sRet = Replace(sRet, sTmp, sTmp5)
                sRet = Replace(sRet, sTmp6, sTmp7)

                sTmp4 = Trim(sRet)
                'sRet now find the first / char to cut the string
                i = 1
                k = sTmp4.Length
                ' Finds the "/" separator that the replacement above introduced.
                Do While i <> k
                    cTmp = Mid(sTmp4, i, 1)
                    If CStr(cTmp) = "/" Then Exit Do
                    i += 1
                Loop

                ' The direction is the text before "/" and the speed is the text after it. A
                ' direction shorter than three characters gets one leading zero, so "90" is stored
                ' as "090"; a one-character direction only reaches two characters.
                sTmp3 = Mid(sTmp4, 1, i - 1)
                sTmp2 = Mid(sTmp4, i + 1, k)

                'handling for 0 < values
                If sTmp3.Length < 3 Then sTmp3 = "0" & sTmp3

                'english standard
                fclsMain.cntDataCard.strWeather(1) = sTmp3
                'english standard
                fclsMain.cntDataCard.strWeather(2) = sTmp2

                ' The same direction and speed also fill the performance panel's wind boxes.
                fclsMain.cntPerformance.txtWindDir.Text = sTmp3
                fclsMain.cntPerformance.txtWindSpd.Text = sTmp2

            Case "Temp:"
                Dim sTmp5, sTmp6 As String

                sTmp5 = "deg C."
                sTmp6 = ""
                sRet = Mid(Line, i + 1, k)
                ' Removes the unit text: " 15 deg C." becomes " 15 ", which is trimmed to "15".
                sRet = Replace(sRet, sTmp5, sTmp6)
                sTmp4 = Trim(sRet)

                ' The temperature goes to slot 3 and to the performance panel.
                fclsMain.cntDataCard.strWeather(3) = sTmp4
                fclsMain.cntPerformance.txtTemp.Text = sTmp4

            Case "Cloud Base:"
                Dim sTmp5, sTmp6 As String

                sTmp5 = "ft MSL base"
                sTmp6 = ""
                sRet = Mid(Line, i + 1, k)
                ' Slot 4 gets the base altitude with "ft MSL base" removed; a later "Clouds:" line
                ' writes slot 4 again and replaces it.
                sRet = Replace(sRet, sTmp5, sTmp6)
                sRet = Trim(sRet)


                '--------------------------------------------------------------------------------
                fclsMain.cntDataCard.strWeather(4) = sRet
                '--------------------------------------------------------------------------------

            Case "Clouds:"
                Dim sTmp5, sTmp6 As String
                sTmp5 = "ft MSL base"
                sTmp6 = ""

                'find the first space of the line
                i = 1
                k = Line.Length
                ' Cuts the label at its first space rather than at its colon. For "Clouds:" the
                ' first space follows the colon, so Line becomes the value alone.
                Do While i <> k
                    cTmp = Mid(Line, i, 1)
                    If CStr(cTmp) = " " Then Exit Do
                    i += 1
                Loop

                Line = Mid(Line, i, k)
                Line = Trim(Line)

                ' For "Clear", slot 5 gets "Clear" and slot 4 ends up "".
                If Line = "Clear" Then

                    ' Emptying slot 4 in this branch also discards any base stored by an earlier
                    ' "Cloud Base:" line.
                    sRet = Line
                    fclsMain.cntDataCard.strWeather(5) = sRet

                    'important strWeather index is binding
                    fclsMain.cntDataCard.strWeather(4) = ""
                Else
                    i = 1
                    k = Line.Length

                    ' Splits the value at "@", with the cover before it and the base after it.
                    ' Example: "Scattered @ 8000ft MSL base" stores "Scattered" in slot 5 and
                    ' "8000" in slot 4.
                    Do While i <> k
                        cTmp = Mid(Line, i, 1)
                        If CStr(cTmp) = "@" Then Exit Do
                        i += 1
                    Loop

                    sTmp4 = Mid(Line, 1, i - 1)
                    sTmp4 = Trim(sTmp4)

                    'english
                    fclsMain.cntDataCard.strWeather(5) = sTmp4

                    ' The text after "@", with "ft MSL base" removed and trimmed, becomes the
                    ' base.
                    sRet = Mid(Line, i + 1, k)
                    sRet = Replace(sRet, sTmp5, sTmp6)

                    sRet = Trim(sRet)

                    '--------------------------------------------------------------------------------
                    fclsMain.cntDataCard.strWeather(4) = sRet
                    '--------------------------------------------------------------------------------

                End If

            ' Writes to slot 5, the same slot as the cloud cover, so whichever of "Clouds:" and
            ' "Con Layer:" arrives last is the value kept.
            Case "Con Layer:"
                Dim sTmp5, sTmp6 As String
                sTmp5 = "ft MSL base"
                sTmp6 = ""

                sRet = Mid(Line, i + 1, k)
                sRet = Replace(sRet, sTmp5, sTmp6)
                sRet = Trim(sRet)
                'english
                fclsMain.cntDataCard.strWeather(5) = sRet


        End Select
    End Sub

#End Region

End Class
