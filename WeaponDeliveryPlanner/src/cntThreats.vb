' Declares the designer-maintained half of a Windows Forms user control. It holds OleDb data
' adapters with their select, insert, update and delete commands, the panels and labels of its
' layout, and an image list, along with private fields for row position, text values and selection
' flags. Dispose releases the designer's component container before the base control cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntThreats
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check covers a control whose container was never created. When disposing is
        ' False, as on the finalizer path, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whichever branch was taken above, so the base control always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each OleDb command is a separate object, and an adapter runs only the commands set on its
    ''' own command properties.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNATO_AAA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNATO_Radar As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblTypeRightUp As System.Windows.Forms.Label
    Friend WithEvents pnlTypeLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlSelections As System.Windows.Forms.Panel
    Friend WithEvents lblThreatsName As System.Windows.Forms.Label
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daOPFOR_Radar As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents imgRWR As System.Windows.Forms.ImageList
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daNATO_SAM_System As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand

#Region "Declarations"
    'Sounds

    Dim m_rowPosition As Integer
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Dim ListPos As Integer

    ''' <summary>
    ''' These strings start as Nothing, not as an empty string, so calling a member such as Length
    ''' before assignment throws.
    ''' </summary>
    Dim strRWR As String
    Dim strMaxRange As String
    Dim strSpeed As String

    'New Database

    Dim blnInFalcon As Boolean

    ' booleans used to determine what the selected data consists of and how to present it to the user.
    Private blnAAA As Boolean
    ''' <summary>
    ''' Like the other flags, this starts False until set.
    ''' </summary>
    Private blnSAMSys As Boolean
    Private blnSAMMsl As Boolean
    Private blnRadar As Boolean
    Private blnNATO As Boolean
    Private blnOPFOR As Boolean
    Private blnSelect As Boolean

    ''' <summary>
    ''' Starts as Nothing, as strRWR does.
    ''' </summary>
    Private strType As String
    Private blnLoop As Boolean
#End Region
End Class
