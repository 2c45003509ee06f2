' Holds the designer-declared half of a user control: the disposal of its component container,
' OleDb data adapters and commands named for NATO and OPFOR munition categories, two panels, and
' private fields for dive angle, airspeeds, range, time of flight and munition selection flags.
' Only Dispose contains logic here; every field starts at its type default until other code of the
' class sets it.
Imports System.IO
Imports System.Math
Imports System.Object

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntMunition
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; when disposing is
        ' False the container is left alone, and a container that was never created is skipped by
        ' the Nothing check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the control's own resources are freed after its
        ' components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region " Variables "
    ''' <summary>
    ''' WithEvents lets handler methods attach to these commands, adapters and panels through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNATOLowDrag As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNATOCluster As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daOPFORHighDrag As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daOPFORGuided As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Friend WithEvents pnlSelections As System.Windows.Forms.Panel
    Friend WithEvents daOPFORCluster As System.Data.OleDb.OleDbDataAdapter
    'Define the path
    ''' <summary>
    ''' Converts knots to feet per second, so speeds and ranges in feet can share one time base. For
    ''' example, 300 knots × 1.687778 ≈ 506.3 feet per second, which covers about 5,063 feet in a 10
    ''' second flight.
    ''' </summary>
    Private Const dblKTStoFeet_Sec As Double = 1.687778

    'Data Tables to pass back to the dialogue

    Private intDiveAngleDeg As Integer
    ''' <summary>
    ''' System.Math trigonometric functions take radians, so an angle kept in degrees needs a radian
    ''' form before it is passed to them.
    ''' </summary>
    Private dblDiveAngleRad As Double
    Private intCAS As Integer
    Private intTAS As Integer
    Private dblSpeed As Double
    Private intRH As Integer
    Private intBombRange As Integer
    Private dblTOF As Double
    Private intMRA As Integer
    Private intBlastRadius As Integer
    Private intDrag As Integer
    ''' <summary>
    ''' Each flag starts False and, as declared, is independent of the others.
    ''' </summary>
    Private blnNATO As Boolean
    Private blnOPFOR As Boolean
    Private blnLowDrag As Boolean
    Private blnHighDrag As Boolean
    Private blnCluster As Boolean
    Private blnGuided As Boolean
    Private blnOther As Boolean

    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, until assigned.
    ''' </summary>
    Private strBombtype As String
    Private strTargets As String
    Private strType As String

#End Region

End Class
