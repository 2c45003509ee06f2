' Loads a campaign's radio presets and comms settings from an INI file into shared state on
' fclsMain, reading each key through objIni.INIRead. GetCallsignRadio first resets twenty UHF and
' twenty VHF preset frequencies and labels to fixed defaults, then overrides each one the "Radio"
' section supplies. GetCallsignComm fills the comm selections, TACAN and ILS fields from the
' "COMMS" section, setting a fallback wherever a value is absent or not numeric. Both methods do
' nothing when the file does not exist, so the earlier values in CampRadio and CampComm stay as
' they were.
Imports System.IO

Partial Public Class clsLoadDTC

    ''' <summary>
    ''' Fills slots 1 to 20 of CampRadio's four arrays; slot 0 is never written here and keeps
    ''' whatever it held before.
    ''' </summary>
    Public Sub GetCallsignRadio(ByVal fName As String)
        If File.Exists(fName) Then
            'LOAD RADIO SETTINGS
            ReDim Preserve fclsMain.CampRadio.UHF(20) : ReDim Preserve fclsMain.CampRadio.VHF(20)
            ReDim Preserve fclsMain.CampRadio.UHFcomment(20) : ReDim Preserve fclsMain.CampRadio.VHFcomment(20)

            'LOAD RADIO DEFAULTS
            fclsMain.CampRadio.UHF(1) = 297500 : fclsMain.CampRadio.UHF(2) = 381300 : fclsMain.CampRadio.UHF(3) = 275800
            fclsMain.CampRadio.UHF(4) = 294700 : fclsMain.CampRadio.UHF(5) = 279600 : fclsMain.CampRadio.UHF(6) = 349000
            fclsMain.CampRadio.UHF(7) = 377100 : fclsMain.CampRadio.UHF(8) = 292200 : fclsMain.CampRadio.UHF(9) = 264600
            fclsMain.CampRadio.UHF(10) = 286400 : fclsMain.CampRadio.UHF(11) = 354400 : fclsMain.CampRadio.UHF(12) = 269100
            fclsMain.CampRadio.UHF(13) = 307300 : fclsMain.CampRadio.UHF(14) = 377200 : fclsMain.CampRadio.UHF(15) = 354000
            fclsMain.CampRadio.UHF(16) = 318100 : fclsMain.CampRadio.UHF(17) = 359300 : fclsMain.CampRadio.UHF(18) = 324500
            fclsMain.CampRadio.UHF(19) = 339100 : fclsMain.CampRadio.UHF(20) = 280500

            fclsMain.CampRadio.VHF(1) = 138050 : fclsMain.CampRadio.VHF(2) = 138100 : fclsMain.CampRadio.VHF(3) = 138200
            fclsMain.CampRadio.VHF(4) = 126200 : fclsMain.CampRadio.VHF(5) = 134250 : fclsMain.CampRadio.VHF(6) = 133150
            fclsMain.CampRadio.VHF(7) = 132350 : fclsMain.CampRadio.VHF(8) = 126150 : fclsMain.CampRadio.VHF(9) = 132875
            fclsMain.CampRadio.VHF(10) = 132325 : fclsMain.CampRadio.VHF(11) = 132575 : fclsMain.CampRadio.VHF(12) = 121200
            fclsMain.CampRadio.VHF(13) = 119500 : fclsMain.CampRadio.VHF(14) = 120100 : fclsMain.CampRadio.VHF(15) = 134100
            fclsMain.CampRadio.VHF(16) = 126800 : fclsMain.CampRadio.VHF(17) = 120000 : fclsMain.CampRadio.VHF(18) = 141800
            fclsMain.CampRadio.VHF(19) = 123700 : fclsMain.CampRadio.VHF(20) = 121700

            fclsMain.CampRadio.UHFcomment(1) = "UHF Preset 1" : fclsMain.CampRadio.UHFcomment(2) = "UHF Preset 2"
            fclsMain.CampRadio.UHFcomment(3) = "UHF Preset 3" : fclsMain.CampRadio.UHFcomment(4) = "UHF Preset 4"
            fclsMain.CampRadio.UHFcomment(5) = "UHF Preset 5" : fclsMain.CampRadio.UHFcomment(6) = "UHF Preset 6"
            fclsMain.CampRadio.UHFcomment(7) = "UHF Preset 7" : fclsMain.CampRadio.UHFcomment(8) = "UHF Preset 8"
            fclsMain.CampRadio.UHFcomment(9) = "UHF Preset 9" : fclsMain.CampRadio.UHFcomment(10) = "UHF Preset 10"
            fclsMain.CampRadio.UHFcomment(11) = "UHF Preset 11" : fclsMain.CampRadio.UHFcomment(12) = "UHF Preset 12"
            fclsMain.CampRadio.UHFcomment(13) = "UHF Preset UI" : fclsMain.CampRadio.UHFcomment(14) = "UHF Preset 14"
            fclsMain.CampRadio.UHFcomment(15) = "UHF Preset 15" : fclsMain.CampRadio.UHFcomment(16) = "UHF Preset 16"
            fclsMain.CampRadio.UHFcomment(17) = "UHF Preset 17" : fclsMain.CampRadio.UHFcomment(18) = "UHF Preset 18"
            fclsMain.CampRadio.UHFcomment(19) = "UHF Preset 19" : fclsMain.CampRadio.UHFcomment(20) = "UHF Preset 20"

            fclsMain.CampRadio.VHFcomment(1) = "VHF Preset 1" : fclsMain.CampRadio.VHFcomment(2) = "VHF Preset 2"
            fclsMain.CampRadio.VHFcomment(3) = "VHF Preset 3" : fclsMain.CampRadio.VHFcomment(4) = "VHF Preset 4"
            fclsMain.CampRadio.VHFcomment(5) = "VHF Preset 5" : fclsMain.CampRadio.VHFcomment(6) = "VHF Preset 6"
            fclsMain.CampRadio.VHFcomment(7) = "VHF Preset 7" : fclsMain.CampRadio.VHFcomment(8) = "VHF Preset 8"
            fclsMain.CampRadio.VHFcomment(9) = "VHF Preset 9" : fclsMain.CampRadio.VHFcomment(10) = "VHF Preset 10"
            fclsMain.CampRadio.VHFcomment(11) = "VHF Preset 11" : fclsMain.CampRadio.VHFcomment(12) = "VHF Preset 12"
            fclsMain.CampRadio.VHFcomment(13) = "VHF Preset 13" : fclsMain.CampRadio.VHFcomment(14) = "VHF Preset 14"
            fclsMain.CampRadio.VHFcomment(15) = "VHF Preset 15" : fclsMain.CampRadio.VHFcomment(16) = "VHF Preset 16"
            fclsMain.CampRadio.VHFcomment(17) = "VHF Preset 17" : fclsMain.CampRadio.VHFcomment(18) = "VHF Preset 18"
            fclsMain.CampRadio.VHFcomment(19) = "VHF Preset 19" : fclsMain.CampRadio.VHFcomment(20) = "VHF Preset 20"

            Dim strTemp As String, x As String

            ' Key names are built as UHF_1 through UHF_20, one per preset slot.
            For i As Integer = 1 To 20
                strTemp = "UHF_" & i
                x = objIni.INIRead(fName, "Radio", strTemp)
                ' A non-numeric or empty value keeps the default, and CInt rounds a fractional
                ' value, so "297500.5" becomes 297500.
                If IsNumeric(x) = True Then fclsMain.CampRadio.UHF(i) = CInt(x)
            Next
            For i As Integer = 1 To 20
                strTemp = "VHF_" & i
                x = objIni.INIRead(fName, "Radio", strTemp)
                ' Same rule as the UHF loop, over the keys VHF_1 through VHF_20.
                If IsNumeric(x) = True Then fclsMain.CampRadio.VHF(i) = CInt(x)
            Next
            ' Unlike the frequencies, labels take any non-empty value INIRead returns, so a missing
            ' key keeps the default label set above.
            For i As Integer = 1 To 20
                strTemp = "UHF_COMMENT_" & i
                x = objIni.INIRead(fName, "Radio", strTemp)
                If x <> "" Then fclsMain.CampRadio.UHFcomment(i) = x
            Next
            For i As Integer = 1 To 20
                strTemp = "VHF_COMMENT_" & i
                x = objIni.INIRead(fName, "Radio", strTemp)
                If x <> "" Then fclsMain.CampRadio.VHFcomment(i) = x
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unlike GetCallsignRadio, there is no reset pass first, because each field below is assigned
    ''' on every path, from the file or from a fallback.
    ''' </summary>
    Public Sub GetCallsignComm(ByVal fName As String)
        If File.Exists(fName) Then
            Dim x As String

            'LOAD COMMS SETTINGS
            x = objIni.INIRead(fName, "COMMS", "Comm1")
            ' An empty or non-numeric Comm1 falls back to 1, the same as an out-of-range number.
            If IsNumeric(x) Then
                ' The string is compared as a number, so only values from 1 to 20 are kept. For
                ' example, 20 is kept, while 0 or 21 becomes 1.
                If x > 0 And x <= 20 Then
                    ' The string read from the file is converted implicitly to the type of Comm1.
                    fclsMain.CampComm.Comm1 = x
                Else
                    fclsMain.CampComm.Comm1 = 1
                End If
            Else
                fclsMain.CampComm.Comm1 = 1
            End If

            ' Comm2 follows the same rule as Comm1: a number from 1 to 20 is kept, and anything
            ' else becomes 1.
            x = objIni.INIRead(fName, "COMMS", "Comm2")
            If IsNumeric(x) Then
                If x > 0 And x <= 20 Then
                    fclsMain.CampComm.Comm2 = x
                Else
                    fclsMain.CampComm.Comm2 = 1
                End If
            Else
                fclsMain.CampComm.Comm2 = 1
            End If

            ' The comment fields are taken as INIRead returns them, with no check and no fallback,
            ' so a missing key stores whatever INIRead yields for it.
            fclsMain.CampComm.Comm1_Comment = objIni.INIRead(fName, "COMMS", "Comm1_Comment")
            fclsMain.CampComm.Comm2_Comment = objIni.INIRead(fName, "COMMS", "Comm2_Comment")

            ' Unlike Comm1 and Comm2, the TACAN and ILS fields are not range-checked, so any
            ' numeric string is stored; only a non-numeric one gets the default.
            x = objIni.INIRead(fName, "COMMS", "TACAN Channel")
            ' The fallback channel is 94, and the band and domain fall back to 0.
            If IsNumeric(x) Then fclsMain.CampComm.TACANChannel = x Else fclsMain.CampComm.TACANChannel = 94
            x = objIni.INIRead(fName, "COMMS", "TACAN Band")
            If IsNumeric(x) Then fclsMain.CampComm.TACANBand = x Else fclsMain.CampComm.TACANBand = 0
            x = objIni.INIRead(fName, "COMMS", "TACAN Domain")
            If IsNumeric(x) Then fclsMain.CampComm.TACANDomain = x Else fclsMain.CampComm.TACANDomain = 0
            x = objIni.INIRead(fName, "COMMS", "ILS Frequency")
            ' The fallback ILS frequency is 10900, and the ILS course falls back to 0.
            If IsNumeric(x) Then fclsMain.CampComm.ILSFrequency = x Else fclsMain.CampComm.ILSFrequency = 10900
            x = objIni.INIRead(fName, "COMMS", "ILS CRS")
            If IsNumeric(x) Then fclsMain.CampComm.ILSCRS = x Else fclsMain.CampComm.ILSCRS = 0
        End If
    End Sub

End Class
