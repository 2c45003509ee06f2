''' <summary>
''' Converts between flat positions in feet, written "X,Y", and latitude/longitude strings in
''' degrees and decimal minutes, written "DD,MM.MMM/DDD,MM.MMM", around an origin read from
''' fclsMain. FeetToCoords builds the degree string from feet, and the CoordsToFeet overloads parse
''' such strings back with the inverse arithmetic, applying the cosine of latitude to the east axis
''' in both directions. CoordsToFeetNew instead measures from the coordinate of the map centre,
''' which it gets by calling FeetToCoords. NextCoord moves a feet position along a heading, and the
''' Get helpers split either string form at its separator. The parsers report failed format checks
''' in a message box and return an all-zero feet string.
''' </summary>
Public Class clsCoordinates
    ''' <summary>
    ''' Supplies EARTH_RADIUS_FT, FT_PER_DEGREE, DTR and RTD to the conversions here; NextCoord
    ''' creates its own clsPhyconst for NM_TO_FT and DTR instead.
    ''' </summary>
    Private C As New clsPhyconst

    ''' <summary>
    ''' Returns Coord format from Feet distance
    ''' </summary>
    Public Function FeetToCoords _
        (ByVal FalconX As String, ByVal FalconY As String) As String

        Dim dblLongitude As Double
        Dim dblLatitude As Double
        Dim latCos As Decimal
        Dim decDegLatitude As Decimal
        Dim decMinLatitude As Decimal
        Dim decDegLongitude As Decimal
        Dim decMinLongitude As Decimal
        Dim intDegLatitude As Integer
        Dim intDegLongitude As Integer
        Dim strDegLatitude As String
        Dim strDegLongitude As String
        Dim strMinLatitude As String
        Dim strMinLongitude As String
        Dim strDegMin As String
        Dim decFalconX As Decimal
        Dim decFalconY As Decimal

        ' Both text inputs are read as feet; a non-numeric value counts as 0, which the zero check
        ' below turns into the all-zero string.
        Try
            If IsNumeric(FalconX) Then
                decFalconX = CDec(FalconX)
            Else
                decFalconX = 0
            End If
            If IsNumeric(FalconY) Then
                decFalconY = CDec(FalconY)
            Else
                decFalconY = 0
            End If
        Catch
            MessageBox.Show("Error during Coordinate transfer in STPT!", _
              "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a conversion failure both axes become 1 foot, so the zero check is passed and
            ' a point just off the origin is converted.
            decFalconX = 1
            decFalconY = 1
        End Try
        ' A zero on either axis gives the all-zero string, which both CoordsToFeet(string) and
        ' CoordsToFeetNew map straight back to "0.000000, 0.000000" without any arithmetic.
        If decFalconX = 0 Then : strDegMin = "00,00.000/000,00.000"
        ElseIf decFalconY = 0 Then : strDegMin = "00,00.000/000,00.000"
        Else
            ' Calculate Latitude first 
            dblLatitude = (fclsMain.FALCON_ORIGIN_LAT * C.FT_PER_DEGREE + Convert.ToDouble(decFalconX)) / C.EARTH_RADIUS_FT
            ' Calculate cosine of latitude 
            latCos = CDec(Math.Cos(dblLatitude))

            ' Calculate Longitude 
            dblLongitude = ((fclsMain.FALCON_ORIGIN_LONG * C.DTR) * C.EARTH_RADIUS_FT * latCos + Convert.ToDouble(decFalconY)) / (C.EARTH_RADIUS_FT * Convert.ToSingle(latCos))

            ' Convert to degrees 
            dblLatitude *= C.RTD
            ' Latitude is the origin's offset in feet plus X, over EARTH_RADIUS_FT. Longitude
            ' divides by the radius times the cosine of that latitude, which CoordsToFeet undoes
            ' by multiplying by the cosine of the parsed latitude.
            dblLongitude *= C.RTD

            ' Generate Lat in Deg Min format 
            intDegLatitude = CInt(Fix(dblLatitude))
            ' Fix truncates toward zero and the minutes take the absolute fraction, so any sign
            ' stays on the degrees.
            decMinLatitude = CDec(Math.Abs(dblLatitude - intDegLatitude) * fclsMain.DEG_TO_MIN)
            ' Rounding to 0.001 can reach 60: 59.9996 becomes 60.000, which the check below rolls
            ' into 00.000 of the next degree.
            decMinLatitude = Math.Round(decMinLatitude, 3)
            If decMinLatitude >= 60 Then
                decMinLatitude = decMinLatitude - 60
                intDegLatitude = intDegLatitude + 1
            End If
            ' "#00.000" keeps at least two integer digits, so 5.25 minutes print as 05.250.
            strMinLatitude = Format(decMinLatitude, "#00.000")
            ' Latitude degrees are padded to two digits here and longitude degrees to three below,
            ' giving the fixed layout that the parsers split on ',' and '/'.
            If intDegLatitude < 10 Then
                strDegLatitude = "0" & CStr(intDegLatitude) & "," & strMinLatitude
            Else
                strDegLatitude = CStr(intDegLatitude) & "," & strMinLatitude
            End If

            ' Generate Long in Deg Min format 
            intDegLongitude = CInt(Fix(dblLongitude))
            decMinLongitude = CDec(Math.Abs(dblLongitude - intDegLongitude) * fclsMain.DEG_TO_MIN)
            decMinLongitude = Math.Round(decMinLongitude, 3)
            If decMinLongitude >= 60 Then
                decMinLongitude = decMinLongitude - 60
                intDegLongitude = intDegLongitude + 1
            End If
            strMinLongitude = Format(decMinLongitude, "#00.000")
            ' 7 prints as 007 and 41 as 041.
            If intDegLongitude < 10 Then
                strDegLongitude = "00" & CStr(intDegLongitude) & "," & strMinLongitude
            ElseIf intDegLongitude < 100 Then
                strDegLongitude = "0" & CStr(intDegLongitude) & "," & strMinLongitude
            Else
                strDegLongitude = CStr(intDegLongitude) & "," & strMinLongitude
            End If

            ' Return results 
            strDegMin = strDegLatitude & "/" & strDegLongitude
        End If
        Return (strDegMin)
    End Function
    ''' <summary>
    ''' Parses one "lat/long" degree string into "X,Y" feet from the fclsMain origin. With no As
    ''' clause the result is an Object holding a String. A failed check shows a message box and
    ''' returns "0.000000, 0.000000", which has a space after the comma, unlike a normal result.
    ''' </summary>
    Public Function CoordsToFeet(ByVal strCoord As String)
        Dim chrCoord As Char
        Dim decDegLatitude As Decimal
        Dim Longitude As Double
        Dim decLatCos As Decimal
        Dim intDegLatitude As Integer = 0
        Dim minlong As Decimal = 0
        Dim i As Integer
        Dim ilenght As Integer
        Dim jlenght As Integer
        Dim strLatitude As String = ""
        Dim intDegLongitude As Integer = 0
        Dim decMinLatitude As Decimal = 0
        Dim strLongitude As String = ""
        Dim ilenght1 As Integer = 0
        Dim i1 As Integer = 1
        Dim Location As String = ""
        Dim strMinLongitude As String = ""
        Dim strMinLatitude As String = ""
        Dim FeetX As Decimal
        Dim FeetY As Decimal
        Dim decLatitude As Decimal
        Dim decLongitude As Decimal
        Dim decMinLongitude As Decimal
        Dim LatitudeRadians As Decimal
        Dim LongitudeRadians As Decimal

        If strCoord = "" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        If strCoord.Length < 15 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        ' Like needs a comma, a '/' and another comma in that order, so the scan below is sure to
        ' find a '/'.
        If Not strCoord Like "*,*/*,*" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If

        ' This is the string FeetToCoords emits for a zero axis, so it returns zero directly
        ' instead of running the origin arithmetic.
        If strCoord = "00,00.000/000,00.000" Then
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        strLatitude = strCoord

        Location = Mid(strCoord, 1, 1)

        ' After the scan ilenght1 counts the characters before the first '/': for
        ' '42,30.000/041,15.000' it is 9, giving halves '42,30.000' and '041,15.000'.
        Do Until Location = "/"
            ilenght1 += 1 : i1 += 1
            Location = Mid(strCoord, i1, 1)
        Loop

        strLatitude = Mid(strCoord, 1, ilenght1)
        strLongitude = Mid(strCoord, ilenght1 + 2, Len(strCoord))
        ilenght = strLatitude.Length
        jlenght = strLongitude.Length
        chrCoord = Mid(strLatitude, 1, 1)
        ' A leading non-digit such as a hemisphere letter is dropped and spaces trimmed, so 'N
        ' 42,30.000' parses as '42,30.000'.
        If IsNumeric(chrCoord) = False Then
            strLatitude = Mid(strLatitude, 2, ilenght)
            strLatitude = Trim(strLatitude)
        End If

        chrCoord = Mid(strLongitude, 1, 1)
        If IsNumeric(chrCoord) = False Then
            strLongitude = Mid(strLongitude, 2, jlenght)
            strLongitude = Trim(strLongitude)
        End If
        ilenght1 = 0
        i1 = 1
        Location = ""
        Do Until Location = ","
            ilenght1 += 1 : i1 += 1
            Location = Mid(strLatitude, i1, 1)
        Loop
        ' The degree text is assigned to an Integer by implicit conversion, so non-numeric degrees
        ' raise an exception here instead of a message box.
        intDegLatitude = Mid(strLatitude, 1, ilenght1)
        strMinLatitude = Mid(strLatitude, ilenght1 + 2, Len(strLatitude))
        ilenght1 = 0
        i1 = 1
        Location = ""
        Do Until Location = ","
            ilenght1 += 1 : i1 += 1
            Location = Mid(strLongitude, i1, 1)
        Loop
        intDegLongitude = Mid(strLongitude, 1, ilenght1)
        strMinLongitude = Mid(strLongitude, ilenght1 + 2, Len(strLongitude))
        ' Convert NSEW representation origin into decimal 
        decMinLatitude = CDec(strMinLatitude)
        decMinLatitude = decMinLatitude / 60
        decLatitude = intDegLatitude + decMinLatitude
        decMinLongitude = CDec(strMinLongitude)
        decMinLongitude = decMinLongitude / 60
        decLongitude = intDegLongitude + decMinLongitude

        ' Convert into Radians 
        LatitudeRadians = CDec(Convert.ToSingle(decLatitude) * C.DTR)
        ' Both angles pass through Single before DTR is applied, so only about seven significant
        ' digits of the degrees are kept. X and Y below reverse the FeetToCoords arithmetic, with
        ' Y scaled by the cosine of this point's own latitude.
        LongitudeRadians = CDec(Convert.ToSingle(decLongitude) * C.DTR)

        ' precalculate cosine Latitude 
        decLatCos = CDec(Math.Cos(Convert.ToDouble(LatitudeRadians)))

        ' Calculate x value 
        FeetX = CDec(Convert.ToSingle(LatitudeRadians) * C.EARTH_RADIUS_FT - fclsMain.FALCON_ORIGIN_LAT * C.FT_PER_DEGREE)
        ' Calculate y value 
        FeetY = CDec(Convert.ToSingle(LongitudeRadians * decLatCos) * C.EARTH_RADIUS_FT - fclsMain.FALCON_ORIGIN_LONG * C.DTR * C.EARTH_RADIUS_FT * decLatCos)
        ' Return results 
        ' Six decimals with no grouping, e.g. 1234.5 gives "1234.500000".
        Dim strX As String = Format(FeetX, "######0.000000")
        Dim strY As String = Format(FeetY, "######0.000000")
        CoordsToFeet = Format(strX & "," & strY, "")
    End Function
    ''' <summary>
    ''' Works like CoordsToFeet(string), but measures from the coordinate of the map centre instead
    ''' of the fclsMain origin. The offset from the centre's degrees is converted to feet, and the
    ''' centre's own feet are added back. The result is an Object holding "X,Y", and failed checks
    ''' return "0.000000, 0.000000" after a message box.
    ''' </summary>
    Public Function CoordsToFeetNew(ByVal strCoord As String)
        Dim NorthDeg As String
        Dim EastDeg As String
        Dim NorthDegFl As Double
        Dim EastDegFl As Double

        Dim Coord As String
        Dim MapX As Double
        Dim MapY As Double
        Dim chrCoord As Char
        Dim decDegLatitude As Decimal
        Dim Longitude As Double
        Dim decLatCos As Decimal
        Dim intDegLatitude As Integer = 0
        Dim minlong As Decimal = 0
        Dim i As Integer
        Dim ilenght As Integer
        Dim jlenght As Integer
        Dim strLatitude As String = ""
        Dim intDegLongitude As Integer = 0
        Dim decMinLatitude As Decimal = 0
        Dim strLongitude As String = ""
        Dim ilenght1 As Integer = 0
        Dim i1 As Integer = 1
        Dim Location As String = ""
        Dim strMinLongitude As String = ""
        Dim FeetX As String = ""
        Dim FeetY As Decimal
        Dim decLatitude As Decimal
        Dim decMinLongitude As Decimal
        Dim LatitudeRadians As Decimal

        If strCoord = "" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeetNew = "0.000000, 0.000000"
            Exit Function
        End If
        If strCoord.Length < 15 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeetNew = "0.000000, 0.000000"
            Exit Function
        End If
        ' Only a '/' is required; a half without a comma reaches CoordStringToDecimal and counts
        ' as 0 degrees rather than raising an error.
        If InStr(strCoord, "/") = 0 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeetNew = "0.000000, 0.000000"
            Exit Function
        End If

        If strCoord = "00,00.000/000,00.000" Then
            CoordsToFeetNew = "0.000000, 0.000000"
            Exit Function
        End If
        strLatitude = strCoord

        Location = Mid(strCoord, 1, 1)

        Do Until Location = "/"
            ilenght1 += 1 : i1 += 1
            Location = Mid(strCoord, i1, 1)
        Loop

        strLatitude = Mid(strCoord, 1, ilenght1)
        strLongitude = Mid(strCoord, ilenght1 + 2, Len(strCoord))


        Dim Northdec As Decimal
        Dim eastdec As Decimal
        Dim NorthRad As Decimal
        Dim Eastrad As Decimal
        ' Each half becomes decimal degrees, so 'N 42,30.000' gives 42.5; the leading letter and
        ' spaces are handled inside CoordStringToDecimal.
        Northdec = CoordStringToDecimal(strLatitude)
        eastdec = CoordStringToDecimal(strLongitude)
        NorthRad = CDec(Convert.ToSingle(Northdec) * C.DTR)
        Eastrad = CDec(Convert.ToSingle(eastdec) * C.DTR)
        decLatCos = CDec(Math.Cos(Convert.ToDouble(NorthRad)))


        ' MapY is also taken from CampW, so the centre lies where X equals Y; both Double values
        ' reach the String parameters of FeetToCoords by implicit conversion.
        MapX = fclsMain.CampW / 2
        MapY = fclsMain.CampW / 2
        Coord = FeetToCoords(MapX, MapY)

        ' The centre's degree string is rounded to 0.001 minute, and those rounded degrees are the
        ' reference the offset is measured from.
        NorthDeg = GetNorthDeg(Coord)
        EastDeg = GetEastDeg(Coord)

        NorthDegFl = CoordStringToDecimal(NorthDeg)
        EastDegFl = CoordStringToDecimal(EastDeg)

        ' These are the same formulas as CoordsToFeet, with the centre's degrees in place of the
        ' origin on fclsMain.
        Dim X As Decimal = CDec(Convert.ToSingle(NorthRad) * C.EARTH_RADIUS_FT - NorthDegFl * C.FT_PER_DEGREE)
        Dim Y As Decimal = CDec(Convert.ToSingle(Eastrad * decLatCos) * C.EARTH_RADIUS_FT - EastDegFl * C.DTR * C.EARTH_RADIUS_FT * decLatCos)

        ' Adding the centre's feet turns the offset from the centre into a map position in feet.
        X = CDec(Convert.ToDouble(X) + MapX)
        Y = CDec(Convert.ToDouble(Y) + MapY)
        ' Return results 
        Dim strX As String = Format(X, "######0.000000")
        Dim strY As String = Format(Y, "######0.000000")
        CoordsToFeetNew = Format(strX & "," & strY, "")
    End Function
    ''' <summary>
    ''' Two-string form of CoordsToFeet: North and East each need at least 9 characters and a comma.
    ''' There is no all-zero shortcut here, so '00,00.000' with '000,00.000' goes through the full
    ''' origin arithmetic.
    ''' </summary>
    Public Function CoordsToFeet(ByVal North As String, ByVal East As String)
        Dim chrCoord As Char
        Dim decDegLatitude As Decimal
        Dim Longitude As Double
        Dim decLatCos As Decimal
        Dim intDegLatitude As Integer = 0
        Dim minlong As Decimal = 0
        Dim i As Integer
        Dim ilenght As Integer
        Dim jlenght As Integer
        Dim strLatitude As String = ""
        Dim intDegLongitude As Integer = 0
        Dim decMinLatitude As Decimal = 0
        Dim strLongitude As String = ""
        Dim ilenght1 As Integer = 0
        Dim i1 As Integer = 1
        Dim Location As String = ""
        Dim strMinLongitude As String = ""
        Dim strMinLatitude As String = ""
        Dim FeetX As Decimal
        Dim FeetY As Decimal
        Dim decLatitude As Decimal
        Dim decLongitude As Decimal
        Dim decMinLongitude As Decimal
        Dim LatitudeRadians As Decimal
        Dim LongitudeRadians As Decimal


        If North = "" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        If North.Length < 9 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If


        If East = "" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        If East.Length < 9 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If
        ' Or evaluates both InStr calls, and a missing comma in either half rejects the pair.
        If InStr(North, ",") = 0 Or InStr(East, ",") = 0 Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            CoordsToFeet = "0.000000, 0.000000"
            Exit Function
        End If

        strLatitude = North
        strLongitude = East
        ilenght = strLatitude.Length
        jlenght = strLongitude.Length
        ' As in the one-string form, a leading hemisphere letter is dropped and spaces trimmed
        ' before the degrees are split off at the comma.
        chrCoord = Mid(strLatitude, 1, 1)
        If IsNumeric(chrCoord) = False Then
            strLatitude = Mid(strLatitude, 2, ilenght)
            strLatitude = Trim(strLatitude)
        End If

        chrCoord = Mid(strLongitude, 1, 1)
        If IsNumeric(chrCoord) = False Then
            strLongitude = Mid(strLongitude, 2, jlenght)
            strLongitude = Trim(strLongitude)
        End If
        ilenght1 = 0
        i1 = 1
        Location = ""
        Do Until Location = ","
            ilenght1 += 1 : i1 += 1
            Location = Mid(strLatitude, i1, 1)
        Loop
        ' This uses an implicit String-to-Integer conversion, so non-numeric degrees raise an
        ' exception rather than a message box.
        intDegLatitude = Mid(strLatitude, 1, ilenght1)
        strMinLatitude = Mid(strLatitude, ilenght1 + 2, Len(strLatitude))
        ilenght1 = 0
        i1 = 1
        Location = ""
        Do Until Location = ","
            ilenght1 += 1 : i1 += 1
            Location = Mid(strLongitude, i1, 1)
        Loop
        intDegLongitude = Mid(strLongitude, 1, ilenght1)
        strMinLongitude = Mid(strLongitude, ilenght1 + 2, Len(strLongitude))
        ' Convert NSEW representation origin into decimal 
        decMinLatitude = CDec(strMinLatitude)
        decMinLatitude = decMinLatitude / 60
        decLatitude = intDegLatitude + decMinLatitude
        decMinLongitude = CDec(strMinLongitude)
        decMinLongitude = decMinLongitude / 60
        decLongitude = intDegLongitude + decMinLongitude

        ' Convert into Radians 
        LatitudeRadians = CDec(Convert.ToSingle(decLatitude) * C.DTR)
        ' The remaining steps repeat the one-string CoordsToFeet exactly, including the Single
        ' rounding of the degrees.
        LongitudeRadians = CDec(Convert.ToSingle(decLongitude) * C.DTR)

        ' precalculate cosine Latitude 
        decLatCos = CDec(Math.Cos(Convert.ToDouble(LatitudeRadians)))

        ' Calculate x value 
        FeetX = CDec(Convert.ToSingle(LatitudeRadians) * C.EARTH_RADIUS_FT - fclsMain.FALCON_ORIGIN_LAT * C.FT_PER_DEGREE)
        ' Calculate y value 
        FeetY = CDec(Convert.ToSingle(LongitudeRadians * decLatCos) * C.EARTH_RADIUS_FT - fclsMain.FALCON_ORIGIN_LONG * C.DTR * C.EARTH_RADIUS_FT * decLatCos)
        ' Return results 
        Dim strX As String = Format(FeetX, "######0.000000")
        Dim strY As String = Format(FeetY, "######0.000000")
        CoordsToFeet = Format(strX & "," & strY, "")
    End Function

    ''' <summary>
    ''' Returns new coordinates from existing coordinates based on distance and heading
    ''' </summary>
    Public Function NextCoord _
        (ByVal BeginCoord As String, ByVal Hed As Integer, ByVal Dist As Double) As String


        ' Reads BeginCoord as "X,Y" feet and moves it by Dist scaled by NM_TO_FT along heading
        ' Hed, with 0 adding to X and 90 adding to y. The new pair is joined with CStr, so it has
        ' no fixed number of decimals.
        Dim PhyConst As New clsPhyconst
        Dim chrLocation As Char
        Dim X As Double
        Dim dblheading As Double
        Dim DistInFt As Integer
        Dim strX As String
        Dim strY As String
        Dim i As Integer
        Dim i1 As Integer
        Dim Heading As Double
        Dim y As Double
        Dim ilenght As Integer
        Dim NewX As Integer
        Dim NewY As Integer

        ' A zero distance or a heading above 360 returns "" before the empty-input message. A
        ' negative heading matches no Case below and returns the parsed start point unchanged.
        If Dist = 0 Then
            NextCoord = ""
            Exit Function
        End If
        If Hed > 360 Then
            NextCoord = ""
            Exit Function
        End If
        ' CInt rounds to whole feet, so sub-foot moves are lost.
        DistInFt = CInt(Dist * PhyConst.NM_TO_FT)

        NewY = 0
        y = 0
        Dim NewX1 As String = ""
        NewX = 0
        X = 0
        Dim Location1 As String = ""
        ilenght = 0
        i1 = 1
        i = 1
        If BeginCoord = "" Then
            MessageBox.Show("Coordinates not in right format", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            NextCoord = ""
            Exit Function
        End If
        ilenght = BeginCoord.Length
        ' If there is no comma, strY ends up empty and the call returns an empty string.
        While i <> ilenght
            chrLocation = Mid(BeginCoord, i, 1)
            If chrLocation = "," Then Exit While
            i += 1
        End While
        strX = Mid(BeginCoord, 1, i - 1)
        strY = Mid(BeginCoord, i + 1, Len(BeginCoord))
        ' A non-numeric half returns "" silently, without a message box.
        If IsNumeric(strX) = True Then
            X = CDbl(strX)
        Else
            NextCoord = ""
            Exit Function
        End If

        If IsNumeric(strY) = True Then
            y = CDbl(strY)
        Else
            NextCoord = ""
            Exit Function
        End If

        Heading = PhyConst.DTR * Hed
        ' Multiples of 90 move along one axis only, with no sine or cosine residue on the other,
        ' and 360 acts as 0. With DistInFt 1000, Hed 90 adds exactly 1000 to y and Hed 180 takes
        ' exactly 1000 from X.
        Select Case Hed
            Case 0
                X = X + DistInFt
            Case 1 To 89
                X = X + Math.Cos(Heading) * DistInFt
                y = y + Math.Sin(Heading) * DistInFt
            Case 90
                y = y + DistInFt
            Case 91 To 179
                X = X + Math.Cos(Heading) * DistInFt
                y = y + Math.Sin(Heading) * DistInFt
            Case 180
                X = X - DistInFt
            Case 181 To 269
                X = X + Math.Cos(Heading) * DistInFt
                y = y + Math.Sin(Heading) * DistInFt
            Case 270
                y = y - DistInFt
            Case 271 To 359
                X = X + Math.Cos(Heading) * DistInFt
                y = y + Math.Sin(Heading) * DistInFt
            Case 360
                X = X + DistInFt
        End Select
        NextCoord = CStr(X) & "," & CStr(y)

    End Function
    ''' <summary>
    ''' Returns the text before the first comma of an "X,Y" feet string, or "0" for an empty one.
    ''' </summary>
    Public Function GetNorthFeet(ByVal Coords As String) As String
        Dim chrLocation As Char
        Dim i As Integer
        i = 1
        chrLocation = ""
        If Coords = "" Then
            GetNorthFeet = "0"
            Exit Function
        End If
        While i <> Coords.Length
            chrLocation = Mid(Coords, i, 1)
            If chrLocation = "," Then Exit While
            i += 1
        End While
        GetNorthFeet = Mid(Coords, 1, i - 1)
    End Function
    ''' <summary>
    ''' Returns the text after the first comma, or "0" for an empty string.
    ''' </summary>
    Public Function GetEastFeet(ByVal Coords As String) As String
        Dim chrLocation As Char
        Dim lenght As Integer
        Dim i As Integer
        i = 1
        chrLocation = ""
        If Coords = "" Then
            GetEastFeet = "0"
            Exit Function
        End If
        lenght = Coords.Length
        While i <> lenght
            chrLocation = Mid(Coords, i, 1)
            If chrLocation = "," Then Exit While
            i += 1
        End While
        GetEastFeet = Mid(Coords, i + 1, lenght)
    End Function
    ''' <summary>
    ''' Returns the latitude half of a degree string, which is the text before the first '/'.
    ''' </summary>
    Public Function GetNorthDeg(ByVal Coords As String) As String
        Dim chrLocation As Char
        Dim lenght As Integer
        Dim i As Integer
        i = 1
        lenght = Coords.Length
        chrLocation = ""
        While i <> lenght
            chrLocation = Mid(Coords, i, 1)
            If chrLocation = "/" Then Exit While
            i += 1
        End While
        GetNorthDeg = Mid(Coords, 1, i - 1)
    End Function
    ''' <summary>
    ''' Returns the longitude half, which is the text after the first '/'.
    ''' </summary>
    Public Function GetEastDeg(ByVal Coords As String) As String
        Dim chrLocation As Char
        Dim lenght As Integer
        Dim i As Integer
        i = 1
        lenght = Coords.Length
        chrLocation = ""
        While i <> lenght
            chrLocation = Mid(Coords, i, 1)
            If chrLocation = "/" Then Exit While
            i += 1
        End While
        GetEastDeg = Mid(Coords, i + 1, lenght)
    End Function

    ''' <summary>
    ''' Turns one "DD,MM.MMM" half into decimal degrees. 'N 42,30.000' is trimmed to '42,30.000',
    ''' and its comma sits at index 2, so the degrees are '42', the minutes '30.000' and the result
    ''' 42.5.
    ''' </summary>
    Private Function CoordStringToDecimal(ByVal strCoord As String) As Decimal
        Dim decMinutes As Decimal
        Dim intDegrees As Integer
        ' A leading hemisphere letter is dropped and the rest trimmed, as CoordsToFeet does.
        If IsNumeric(Mid(strCoord, 1, 1)) = False Then strCoord = Trim(Mid(strCoord, 2))
        Dim firstComma As Integer = strCoord.IndexOf(",")
        ' At least two characters must precede the comma. Otherwise intDegrees and the minutes stay 0 and
        ' the result is 0.
        If firstComma > 1 Then
            ' IndexOf is zero-based and Mid one-based, so Mid(1, firstComma) takes exactly the
            ' characters before the comma, and firstComma + 2 starts just after it.
            Dim strDegrees As String = Mid(strCoord, 1, firstComma)
            ' Non-numeric degrees leave intDegrees at 0.
            If IsNumeric(strDegrees) Then
                intDegrees = CInt(strDegrees)
            End If
            strCoord = Mid(strCoord, firstComma + 2, strCoord.Length)
            ' Non-numeric minutes leave decMinutes at 0, so the Return below gives the whole
            ' degrees alone.
            If IsNumeric(strCoord) Then
                decMinutes = CDec(strCoord)
            Else
                CoordStringToDecimal = Nothing
            End If
        Else
            CoordStringToDecimal = Nothing
        End If
        Return (intDegrees + decMinutes / 60)
    End Function

End Class
