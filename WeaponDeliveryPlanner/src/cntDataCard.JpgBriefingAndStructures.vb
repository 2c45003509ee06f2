' Renders the briefing shown on this data card into a picture and declares the value types the
' card uses for airports, flights, package members, weather and turbulence. CreateJpgBriefing
' reads the Text of the briefing labels and text boxes and draws each one at a fixed pixel
' position on a copy of the briefing panel's background image. Positions come from hard-coded
' column offsets and a running y coordinate that moves down by fixed steps. The structures below
' only hold data, with public fields and no methods, and the Seat enum numbers the four seats of a
' flight from 1 to 4.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Convert
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Net.Dns

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region " Public Functions "

#End Region

    ''' <summary>
    ''' Returns a new bitmap that the caller owns and must dispose. pnlBrief.BackgroundImage must be
    ''' set, because the Bitmap constructor throws on Nothing. Text is drawn from a single point per
    ''' field, so GDI+ neither wraps nor clips it except at embedded line breaks, and long entries
    ''' can run past their column.
    ''' </summary>
    Public Function CreateJpgBriefing() As Bitmap
        Dim fntNormal As New Font("Arial", 12, FontStyle.Regular)
        ' New Bitmap(Image) draws into a separate copy of the same size, so the panel's own
        ' background stays unchanged.
        Dim bmpResult As Bitmap = New Bitmap(pnlBrief.BackgroundImage)
        Dim g As Graphics = Graphics.FromImage(bmpResult)
        Dim StrFmt As New StringFormat
        StrFmt.Alignment = StringAlignment.Far
        Dim BlackBrush As New SolidBrush(Color.Black)
        Dim RedBrush As New SolidBrush(Color.Red)

        Dim COL1 As Integer = 2
        Dim COL8 As Integer = 5
        Dim COL1_COL7 As Integer = 4
        Dim TEXT_HEIGHT As Integer = 30
        Dim TEXT_LINE_HEIGHT_M As Integer = 28
        Dim TEXT_LINE_HEIGHT_L As Integer = 24
        Dim marg1 As Integer = 4
        Dim margM As Integer = 44
        Dim margM1 As Integer = 88
        Dim margM2 As Integer = 132
        Dim margM3 As Integer = 176
        Dim margM4 As Integer = 220
        Dim margM5 As Integer = 264
        Dim margM6 As Integer = 308
        Dim margM7 As Integer = 352
        Dim margR As Integer = 396
        Dim margR1_VALUE As Integer = 440
        Dim margR1 As Integer = 470
        Dim margR2_VALUE As Integer = 528
        Dim margR2 As Integer = 572
        Dim margR3 As Integer = 616
        Dim margM_VALUE As Integer = 660
        Dim margS As Integer = 680
        Dim margS1 As Integer = 748
        Dim margS2 As Integer = 792
        ' y is the top edge of the current row and only ever grows. Traced through the steps
        ' below: the header rows sit at 32, 60, 88, 116 and 144, the first situation row at 200,
        ' the first intel row at 362, the first objective row at 614 and the last notes row at
        ' 1157.
        Dim y As Integer = 32

        'line 1
        g.DrawString(lblBrfMission.Text, fntNormal, BlackBrush, margM2, y)
        ' The three header columns start at x = 132, 470 and 680; later rows reuse these offsets
        ' so values line up vertically.
        g.DrawString(lblBrfPackage.Text, fntNormal, BlackBrush, margR1, y)
        g.DrawString(lblBrfCallsign.Text, fntNormal, BlackBrush, margS, y)


        'line 2
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(lblBrfAirbase.Text, fntNormal, BlackBrush, margM2, y)
        g.DrawString(lblBrfAircraft.Text, fntNormal, BlackBrush, margR1, y)
        g.DrawString(lblBrfSquad.Text, fntNormal, BlackBrush, margS, y)

        'line 3
        y += TEXT_LINE_HEIGHT_M
        ' Only the left column is filled on this row, so a long description has the width of the
        ' row to spread into.
        g.DrawString(txtBrfDescription.Text, fntNormal, BlackBrush, margM2, y)

        'line 4
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(txtBrfYourTask.Text, fntNormal, BlackBrush, margM2, y)
        g.DrawString(lblBrfTakeOff.Text, fntNormal, BlackBrush, margR1, y)
        g.DrawString(lblBrfTot.Text, fntNormal, BlackBrush, margS, y)

        'line 5
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(txtBrfYourDescription.Text, fntNormal, BlackBrush, margM2, y)

        'line 6
        y += TEXT_LINE_HEIGHT_M

        'line 8
        y += TEXT_LINE_HEIGHT_M
        ' y was advanced twice without drawing, leaving one empty 28-pixel row before the
        ' situation block. Block text starts at the left margin x = 4 instead of the header
        ' columns.
        g.DrawString(txtBrfSituation1.Text, fntNormal, BlackBrush, marg1, y)

        'line 9
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(txtBrfSituation2.Text, fntNormal, BlackBrush, marg1, y)

        'line 10
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(txtBrfSituation3.Text, fntNormal, BlackBrush, marg1, y)

        'line 11
        y += TEXT_LINE_HEIGHT_M
        g.DrawString(txtBrfSituation4.Text, fntNormal, BlackBrush, marg1, y)

        'line 12
        y += TEXT_LINE_HEIGHT_L
        ' The step drops to 24 here, so the fifth situation row is at 308 instead of 312. Every
        ' later row inside a block also uses 24.
        g.DrawString(txtBrfSituation5.Text, fntNormal, BlackBrush, marg1, y)

        'line 13
        y += TEXT_HEIGHT
        ' A block change adds TEXT_HEIGHT on top of the normal step: 308 + 30 + 24 puts the first
        ' intel row at 362.
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel1.Text, fntNormal, BlackBrush, marg1, y)

        'line 14
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel2.Text, fntNormal, BlackBrush, marg1, y)

        'line 15
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel3.Text, fntNormal, BlackBrush, marg1, y)

        'line 16
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel4.Text, fntNormal, BlackBrush, marg1, y)

        'line 17
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel5.Text, fntNormal, BlackBrush, marg1, y)

        'line 18
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel6.Text, fntNormal, BlackBrush, marg1, y)

        'line 19
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel7.Text, fntNormal, BlackBrush, marg1, y)

        'line 20
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel8.Text, fntNormal, BlackBrush, marg1, y)

        'line 21
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfIntel9.Text, fntNormal, BlackBrush, marg1, y)

        'line 22
        y += TEXT_HEIGHT
        ' This block gap carries 6 extra pixels: last intel row 554 + 30 + 6 + 24 = 614 for the
        ' first objective row.
        y += 6
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective1.Text, fntNormal, BlackBrush, marg1, y)

        'line 23
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective2.Text, fntNormal, BlackBrush, marg1, y)

        'line 24
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective3.Text, fntNormal, BlackBrush, marg1, y)

        'line 25
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective4.Text, fntNormal, BlackBrush, marg1, y)

        'line 26
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective5.Text, fntNormal, BlackBrush, marg1, y)

        'line 27
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective6.Text, fntNormal, BlackBrush, marg1, y)

        'line 28
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective7.Text, fntNormal, BlackBrush, marg1, y)

        'line 29
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective8.Text, fntNormal, BlackBrush, marg1, y)

        'line 30
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective9.Text, fntNormal, BlackBrush, marg1, y)

        'line 31
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfObjective10.Text, fntNormal, BlackBrush, marg1, y)

        'line 32
        y += TEXT_HEIGHT
        ' This block gap carries 9 extra pixels: last objective row 830 + 30 + 9 + 24 = 893 for
        ' the first notes row.
        y += 9
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes1.Text, fntNormal, BlackBrush, marg1, y)

        'line 33
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes2.Text, fntNormal, BlackBrush, marg1, y)

        'line 34
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes3.Text, fntNormal, BlackBrush, marg1, y)

        'line 35
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes4.Text, fntNormal, BlackBrush, marg1, y)

        'line 36
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes5.Text, fntNormal, BlackBrush, marg1, y)

        'line 37
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes6.Text, fntNormal, BlackBrush, marg1, y)

        'line 38
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes7.Text, fntNormal, BlackBrush, marg1, y)

        'line 39
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes8.Text, fntNormal, BlackBrush, marg1, y)

        'line 40
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes9.Text, fntNormal, BlackBrush, marg1, y)

        'line 41
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes10.Text, fntNormal, BlackBrush, marg1, y)

        'line 42
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes11.Text, fntNormal, BlackBrush, marg1, y)

        'line 43
        y += TEXT_LINE_HEIGHT_L
        g.DrawString(txtBrfNotes12.Text, fntNormal, BlackBrush, marg1, y)

        ' The Graphics has to be released before the bitmap is handed out. The drawing objects are
        ' disposed here, but bmpResult is not, because the caller receives it.
        g.Dispose()
        fntNormal.Dispose()
        StrFmt.Dispose()
        BlackBrush.Dispose()
        RedBrush.Dispose()
        Return bmpResult

    End Function

    ''' <summary>
    ''' X, Y and Elv are held as Single, while the navigation data is split between numeric
    ''' frequencies (UHF, VHF, ILS) and strings for the TACAN, runway and ILS course entries.
    ''' </summary>
    Public Structure Airport
        Public Name As String
        Public CampId As Integer
        Public X As Single
        Public Y As Single
        Public Elv As Single
        Public ElvByTerrain As Boolean
        Public TCN As String
        Public TCN_Rng As String
        Public UHF As Single
        Public VHF As Single
        Public RWY As String
        Public ILS As Single
        Public ILS_Crs As String
    End Structure

    ''' <summary>
    ''' Each per-pilot field comes in four copies in the order Lead, Wing1, Elem, Wing4, the same
    ''' order as the Seat values 1 to 4. All of them are strings, so any numeric content is stored
    ''' as text.
    ''' </summary>
    Public Structure Flight
        Public Lead_Name As String
        Public Wing1_Name As String
        Public Elem_Name As String
        Public Wing4_Name As String
        Public Lead_IDM As String
        Public Wing1_IDM As String
        Public Elem_IDM As String
        Public Wing4_IDM As String
        Public Lead_TCN As String
        Public Wing1_TCN As String
        Public Elem_TCN As String
        Public Wing4_TCN As String
        Public Lead_TO As String
        Public Wing1_TO As String
        Public Elem_TO As String
        Public Wing4_TO As String
        Public Lead_LND As String
        Public Wing1_LND As String
        Public Elem_LND As String
        Public Wing4_LND As String
        Public Lead_Lsr As String
        Public Wing1_Lsr As String
        Public Elem_Lsr As String
        Public Wing4_Lsr As String
        Public Lead_Mode23 As String
        Public Wing1_Mode23 As String
        Public Elem_Mode23 As String
        Public Wing4_Mode23 As String
        Public DepRwy As Integer
        Public ArrRwy As Integer
        Public AltnRwy As Integer
    End Structure

    ''' <summary>
    ''' FltNr and the flight id fields identify a flight. The steerpoint fields are Byte, so they
    ''' range from 0 to 255. The time fields are UInteger and can never be negative. A default
    ''' Package has Nothing in every String field and 0 in every number.
    ''' </summary>
    Public Structure Package
        Public FltNr As Integer
        Public Flt_Id_Num As UInteger
        Public Flt_Id_Creator As UInteger
        Public Callsign As String
        Public Task As String
        Public AC_Nr As Integer
        Public AC_Type As String
        Public VHF As String
        Public UHF As String
        Public IDM As String
        Public TCN As String
        Public Note As String
        Public F16 As Boolean
        Public TakeOffTime As UInteger
        Public PushStpt As Byte
        Public TransAlt As Integer
        Public PushTime As UInteger
        Public PushAlt As Integer
        Public TargetStpt As Byte
        Public TargetTime As UInteger
        Public RefuelStpt As Byte
        Public HoldStpt As Byte
        Public HoldStptStr As String
        Public HoldAlt As Integer
    End Structure

    ''' <summary>
    ''' Values start at 1, so a Seat variable left at its default of 0 matches none of the named
    ''' seats.
    ''' </summary>
    Private Enum Seat As Integer
        Lead = 1
        Wing = 2
        ElemLead = 3
        ElemWing = 4
    End Enum

    ''' <summary>
    ''' Six Integer values, three for wind and three for rotation on the X, Y and Z axes.
    ''' </summary>
    Public Structure TurbuUpdate
        Public RotXWind As Integer
        Public RotYWind As Integer
        Public RotZWind As Integer
        Public RotXRot As Integer
        Public RotYRot As Integer
        Public RotZRot As Integer
    End Structure

    ''' <summary>
    ''' Type is in brackets because it is a Visual Basic keyword. Most quantities are Long and split
    ''' into night, dawn and day values, while the fog distances are Single.
    ''' </summary>
    Public Structure Weather
        Public [Type] As Integer
        Public WindDir As Long
        Public WindMaxSpdNight As Long
        Public WindMaxSpdDawn As Long
        Public WindMaxSpdDay As Long
        Public BurstInterval As Long
        Public BurstDuration As Long
        Public BurstSpeed As Long
        Public BurstDirection As Long
        Public FogStart As Single
        Public FogEnd As Single
        Public StratusLayer As Integer
        Public StratusThick As Integer
        Public CumulusLayer As Integer
        Public Contrail As Integer
        Public TempNight As Long
        Public TempDawn As Long
        Public TempDay As Long
        Public QnhNight As Long
        Public QnhDawn As Long
        Public QnhDay As Long
        Public CloudBase As Integer
        Public CloudType As Integer
        Public DpNight As Long
        Public DpDawn As Long
        Public DpDay As Long
        Public HumidityNight As Long
        Public HumidityDawn As Long
        Public HumidityDay As Long
    End Structure

    ''' <summary>
    ''' ShiftTime, ShiftType and WthTurbu are arrays, so they are Nothing in a freshly declared
    ''' structure until they are sized with ReDim or assigned. Assigning one WeatherBasic to another
    ''' copies the array references, so both copies share the same array contents.
    ''' </summary>
    Public Structure WeatherBasic
        Public nLastConditionCheck As Integer
        Public nLastCheck As Integer
        Public BasicOldCondition As Integer
        Public BasicCondition As Integer
        Public BasicConditionCounter As Integer
        Public CurCondition As Integer
        Public conditionChangeInterval As Integer
        Public m_bRenderWeather As Boolean
        Public m_bLockedCondition As Boolean
        Public m_bNeedsWeatherRefresh As Boolean
        Public m_bUnlockableCondition As Boolean
        Public m_bRenderedFirstFrame As Long
        Public m_iCubeFaceUpdateIdx As Long
        Public m_nWeatherDay As Long
        Public cu_Occurence As Long
        Public cu_Duration As Long
        Public cu_MechLayer As Long
        Public cu_HeatLayer As Long
        Public Model As Long
        Public MapUpdates As Long
        Public MinInterval As Long
        Public MaxInterval As Long
        Public WxProbSunny As Single
        Public WxProbFair As Single
        Public WxProbPoor As Single
        Public WxProbInclement As Single
        ''' <summary>
        ''' ShiftTime and ShiftType are separate arrays with nothing in the structure tying their
        ''' lengths together. Code that walks them in parallel has to keep them the same size
        ''' itself.
        ''' </summary>
        Public ShiftTime() As Long
        Public ShiftType() As Long
        Public m_Wind_Heading_Model As Long
        Public m_Wind_Heading As Long
        Public m_Map_Wind_Heading As Long
        Public m_Map_Wind_Speed As Single
        Public WthTurbu() As cntDataCard.TurbuUpdate
        Public m_Occurence As Long
        Public m_Duration As Long
        Public m_MechLayer As Long
        Public m_HeatLayer As Long
        Public m_lastTOD As Long
        Public m_CumulusDensity As Long
        Public cu_CumulusDensity As Long
        Public m_CumulusSize As Single
        Public cu_CumulusSize As Single
    End Structure

End Class
