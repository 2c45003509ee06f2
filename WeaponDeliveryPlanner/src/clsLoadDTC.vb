Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Imports System.IO

Partial Public Class clsLoadDTC

    ' ini file handler
    Private objIni As New clsIni


    ''' <summary>
    ''' Get Current Call Sign Assignment for MFDs
    ''' </summary>
    ''' <param name="fName">Current INI Filename</param>
    Public Sub GetCallsignMFD(ByVal fName As String)

        ' Reads 80 keys from the "MFD" section: four display entries, five pages per entry and
        ' four buttons per page. Each key is named "Display<entry>-<page>-<row>", and the fourth
        ' row ends in "csel". Every stored value is a Byte, and 0 stands for any value that was
        ' missing, out of range or not numeric.
        Dim DTCKey As String
        ' DTCValue is overwritten by every read, so text read for one key can never reach the
        ' field handled by the next pass.
        Dim DTCValue As String
        ' lngLoop is both the array index being written and the first number in the key, so entry
        ' n always comes from keys that begin with "Display" followed by n.
        Dim lngLoop As Integer
        ' lngCol chooses which of the five arrays receives the value, and it is also the second
        ' number in the key.
        Dim lngCol As Integer
        ' lngRow chooses the field inside the selected element, and its value appears in the key
        ' only for rows 0 to 2.
        Dim lngRow As Integer
        Const MFDCol As Integer = 4

        ' A missing file returns before the arrays are resized or written, so the current
        ' assignments stay as they were.
        If Not File.Exists(fName) Then
            ' The early return raises no error and returns no value, so the caller gets no signal
            ' that nothing was loaded.
            Exit Sub
        End If

        ' Array.Resize keeps existing elements and creates the array if it is Nothing. MFDCol is
        ' the number of entries indexed by lngLoop (0 to 3), not the column count, which runs 0 to
        ' 4. If the lngLoop bound is raised without changing this constant, an
        ' IndexOutOfRangeException is thrown.
        Array.Resize(fclsMain.CampMFD.A_A, MFDCol)
        ' If A_G already holds more than four elements, Array.Resize cuts it to four. If it holds
        ' fewer, default elements are added at the end. Elements that already exist keep their
        ' contents until the loop below overwrites them.
        Array.Resize(fclsMain.CampMFD.A_G, MFDCol)
        Array.Resize(fclsMain.CampMFD.NAV, MFDCol)
        Array.Resize(fclsMain.CampMFD.MSL, MFDCol)
        ' All five arrays are sized before the first read, so the loop can index any of them in
        ' whatever order lngCol reaches them.
        Array.Resize(fclsMain.CampMFD.DGF, MFDCol)


        ' Every call writes all 4 x 5 x 4 = 80 fields, each from the file or as 0. No Right,
        ' Center, Left or Csel value from an earlier load survives.
        For lngLoop = 0 To 3
            ' Each lngCol value from 0 to 4 matches exactly one arm of the Select Case below. A
            ' wider range would produce columns that no arm handles, and for those no INIRead call
            ' would be made at all.
            For lngCol = 0 To 4
                ' Each of the four lngRow values makes one INIRead call in every column, so a
                ' complete call makes 4 x 5 x 4 = 80 INIRead calls through objIni.
                For lngRow = 0 To 3
                    ' lngCol picks the page array in the order A_G, A_A, NAV, MSL, DGF, so column
                    ' 0 is A_G, not A_A. Within each page, rows 0, 1 and 2 fill Right, Center and
                    ' Left in that order. For example, lngLoop 2, lngCol 3, lngRow 1 reads
                    ' "Display2-3-1" into MSL(2).Center.
                    Select Case lngCol
                        ' lngCol 0 writes only the A_G array.
                        Case 0
                            Select Case lngRow
                                Case 0
                                    ' The & operator turns the integer counters into plain digits
                                    ' with no padding, so lngLoop 0, lngCol 0 and lngRow 0 give
                                    ' "Display0-0-0". Changing this format changes which keys
                                    ' every existing file must contain.
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    ' Every read names the "MFD" section and passes the file name
                                    ' unchanged. Only the key differs from one pass to the next.
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    ' Non-numeric text, including an empty string, stores 0 and
                                    ' does not keep the previous value.
                                    If IsNumeric(DTCValue) Then
                                        ' Accepts 1 through 254 only. Zero, 255, negative and
                                        ' larger numbers all store 0. Fractions pass this test,
                                        ' and CByte rounds them half to even, so "2.5" gives 2,
                                        ' "0.6" gives 1 and "254.6" gives 255. "And" evaluates
                                        ' both CDbl calls, which does no harm here because
                                        ' IsNumeric has already passed.
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            ' The range check above keeps CByte from overflowing,
                                            ' so a stored "17" arrives here as 17 and "254" as
                                            ' 254.
                                            fclsMain.CampMFD.A_G(lngLoop).Right = CByte(DTCValue)
                                        Else
                                            ' Numbers outside the accepted range, such as "300",
                                            ' "-5" or "255", arrive here and clear the field.
                                            fclsMain.CampMFD.A_G(lngLoop).Right = 0
                                        End If
                                    Else
                                        ' Text that IsNumeric rejects, such as "abc", arrives here
                                        ' and clears the field as well.
                                        fclsMain.CampMFD.A_G(lngLoop).Right = 0
                                    End If
                                ' Row 1 reads keys such as "Display1-0-1" into A_G(1).Center.
                                Case 1
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    ' IsNumeric and the CDbl calls both follow the current
                                    ' culture. Whether a stored fraction such as "2.5" counts as a
                                    ' number therefore depends on the decimal separator of the
                                    ' machine running the code.
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_G(lngLoop).Center = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_G(lngLoop).Center = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_G(lngLoop).Center = 0
                                    End If
                                ' Row 2 fills Left, and for lngLoop 3 the key is "Display3-0-2".
                                Case 2
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_G(lngLoop).Left = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_G(lngLoop).Left = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_G(lngLoop).Left = 0
                                    End If
                                Case 3
                                    ' The fourth row uses the literal "csel" in place of the row
                                    ' number. A key such as "Display1-2-3" is never read, only
                                    ' "Display1-2-csel".
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-csel"
                                    ' For lngLoop 3 this reads "Display3-0-csel" into A_G(3).Csel.
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_G(lngLoop).Csel = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_G(lngLoop).Csel = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_G(lngLoop).Csel = 0
                                    End If
                            End Select


                        ' lngCol 1 writes the A_A array. For example, "Display0-1-2" fills
                        ' A_A(0).Left.
                        Case 1
                            Select Case lngRow
                                Case 0
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_A(lngLoop).Right = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_A(lngLoop).Right = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_A(lngLoop).Right = 0
                                    End If
                                Case 1
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_A(lngLoop).Center = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_A(lngLoop).Center = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_A(lngLoop).Center = 0
                                    End If
                                Case 2
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_A(lngLoop).Left = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_A(lngLoop).Left = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_A(lngLoop).Left = 0
                                    End If
                                Case 3
                                    ' The A_A selection keys take the form
                                    ' "Display<entry>-1-csel".
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-csel"
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.A_A(lngLoop).Csel = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.A_A(lngLoop).Csel = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.A_A(lngLoop).Csel = 0
                                    End If
                            End Select
                        ' lngCol 2 writes the NAV array. For example, "Display1-2-0" fills
                        ' NAV(1).Right.
                        Case 2
                            Select Case lngRow
                                Case 0
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.NAV(lngLoop).Right = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.NAV(lngLoop).Right = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.NAV(lngLoop).Right = 0
                                    End If
                                Case 1
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.NAV(lngLoop).Center = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.NAV(lngLoop).Center = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.NAV(lngLoop).Center = 0
                                    End If
                                Case 2
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.NAV(lngLoop).Left = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.NAV(lngLoop).Left = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.NAV(lngLoop).Left = 0
                                    End If
                                Case 3
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-csel"
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.NAV(lngLoop).Csel = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.NAV(lngLoop).Csel = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.NAV(lngLoop).Csel = 0
                                    End If
                            End Select
                        ' lngCol 3 writes the MSL array. Its four keys for entry 0 are
                        ' "Display0-3-0", "Display0-3-1", "Display0-3-2" and "Display0-3-csel".
                        Case 3
                            Select Case lngRow
                                Case 0
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.MSL(lngLoop).Right = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.MSL(lngLoop).Right = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.MSL(lngLoop).Right = 0
                                    End If
                                Case 1
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.MSL(lngLoop).Center = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.MSL(lngLoop).Center = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.MSL(lngLoop).Center = 0
                                    End If
                                Case 2
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.MSL(lngLoop).Left = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.MSL(lngLoop).Left = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.MSL(lngLoop).Left = 0
                                    End If
                                Case 3
                                    ' MSL selection keys take the form "Display<entry>-3-csel".
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-csel"
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.MSL(lngLoop).Csel = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.MSL(lngLoop).Csel = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.MSL(lngLoop).Csel = 0
                                    End If

                            End Select
                        ' lngCol 4 writes the DGF array and is the last column visited for each
                        ' entry.
                        Case 4
                            Select Case lngRow
                                Case 0
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.DGF(lngLoop).Right = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.DGF(lngLoop).Right = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.DGF(lngLoop).Right = 0
                                    End If
                                Case 1
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.DGF(lngLoop).Center = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.DGF(lngLoop).Center = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.DGF(lngLoop).Center = 0
                                    End If
                                Case 2
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-" & lngRow
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            fclsMain.CampMFD.DGF(lngLoop).Left = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.DGF(lngLoop).Left = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.DGF(lngLoop).Left = 0
                                    End If
                                Case 3
                                    DTCKey = "Display" & lngLoop & "-" & lngCol & "-csel"
                                    DTCValue = objIni.INIRead(fName, "MFD", DTCKey)
                                    If IsNumeric(DTCValue) Then
                                        If CDbl(DTCValue) > 0 And CDbl(DTCValue) < 255 Then
                                            ' With lngLoop 3, lngCol 4 and lngRow 3, this is the
                                            ' final assignment of the call, reading
                                            ' "Display3-4-csel" into DGF(3).Csel.
                                            fclsMain.CampMFD.DGF(lngLoop).Csel = CByte(DTCValue)
                                        Else
                                            fclsMain.CampMFD.DGF(lngLoop).Csel = 0
                                        End If
                                    Else
                                        fclsMain.CampMFD.DGF(lngLoop).Csel = 0
                                    End If
                            End Select
                    End Select
                Next lngRow
            Next lngCol
        Next lngLoop
    End Sub


    ''' <summary>
    ''' Get Bulls info on Cockpit
    ''' </summary>
    ''' <param name="fName">Current INI Filename</param>
    Public Sub GetCallsignBullseye(ByVal fName As String)

        ' Reads the single key "BullseyeInfoOnMFD" from the "Bullseye" section into the campaign
        ' bullseye settings.
        Dim DTCKey As String
        ' DTCValue holds the raw text returned for the one key this method reads.
        Dim DTCValue As String

        ' A missing file leaves BullseyeInfoOnMFD unchanged. Only an existing file can change it.
        If Not File.Exists(fName) Then
            ' No error or return value tells the caller that the file was missing.
            Exit Sub
        End If
        ' The key name is fixed, and this is the only key the method reads.
        DTCKey = "BullseyeInfoOnMFD"
        ' The key is looked up in the "Bullseye" section, not in the "MFD" section that
        ' GetCallsignMFD reads.
        DTCValue = objIni.INIRead(fName, "Bullseye", DTCKey)
        ' Only "1" or "true" in any letter case turns the option on. "0", "yes", an empty value
        ' and any other text turn it off, so an existing file always sets the flag one way or the
        ' other.
        If DTCValue = "1" Or LCase(DTCValue) = "true" Then
            ' Only "1" and the letter-case forms of "true", such as "True" or "TRUE", reach this
            ' assignment.
            fclsMain.CampBullsEye.BullseyeInfoOnMFD = True
        Else
            ' Text with surrounding spaces fails both tests, so " 1" or "true " also turns the
            ' option off.
            fclsMain.CampBullsEye.BullseyeInfoOnMFD = False
        End If

    End Sub

End Class
