Option Strict Off
Option Explicit On

''' <summary>
''' The aircraft types of the Performance page: the vehicle of the game's class table a type name
''' stands for, and the engine each F-16 block flies with, which picks the engine class
''' (performance charts) in cntPerformance.DoCalculations.
''' </summary>
Public Class clsAircraftData

    Private L As New DorveTo.CampLib                       'General functions (FixName)

    ''' <summary>
    ''' Looks TypeName up in the vehicle class table by name. When found, the vehicle becomes the
    ''' selected one (fclsMain.SelVeh) and its number is returned; 0 means not found.
    ''' </summary>
    Public Function Aircraft(ByVal TypeName As String) As Integer
        If fclsMain.VehicleDataEntries Is Nothing Then Return 0
        Dim i As Integer
        For i = 1 To fclsMain.VehicleDataEntries.Length - 1
            If L.FixName(New String(fclsMain.VehicleDataEntries(i).Name)) = TypeName Then
                fclsMain.SelVeh = i
                Return i
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns the engine of an F-16 type by its block: 100 for the F110-GE-100 (blocks 30 and
    ''' 40), 129 for the F110-GE-129 (block 50), 200 for the F100-PW-200 (blocks 15 and 25 and the
    ''' MLU), 220 for the F100-PW-220 (blocks 32 and 42, the aggressors) and 229 for the
    ''' F100-PW-229 (block 52, 52+, the F-16I and the demonstration team). An unknown type gives
    ''' 0, which matches no engine in DoCalculations.
    ''' </summary>
    Public Function Engine(ByVal TypeName As String) As Integer
        ' The blocks are tested first, so "F-16C-30-AGRS" is a block 30 and "F-16C-AGRS" an
        ' aggressor without a block.
        If TypeName Like "*-15*" Or TypeName Like "*-25*" Then Return 200
        If TypeName Like "*-30*" Or TypeName Like "*-40*" Then Return 100
        If TypeName Like "*-32*" Or TypeName Like "*-42*" Then Return 220
        If TypeName Like "*-50*" Then Return 129
        If TypeName Like "*-52*" Then Return 229
        If TypeName Like "F-16A*" Then Return 200                 'F-16A-MLU, F-16AM-BE/DK/J/JO/NL/NO
        If TypeName Like "F-16I*" Then Return 229                 'F-16I, F-16I-CFT
        If TypeName Like "*-TB" Then Return 229                   'F-16C-TB, F-16CM-TB
        If TypeName Like "*-AGRS" Then Return 220                 'F-16C-AGRS
        Return 0
    End Function

End Class
