' Declares the controls and per-instance state of a Windows Forms form built around a
' DataGridView, nine digit-numbered groups of labels, weight and drag readouts, three ToolTips,
' two check boxes, four radio buttons and OK, Cancel and Clear buttons. Every control field is
' declared WithEvents, so event handlers in the class can attach to it with Handles clauses. The
' private integer fields carry the current grid selection together with weight, drag and fuel
' figures, and the public fields let code outside the form read or set a selection value and nine
' Boolean flags. Dispose releases the designer's component container before the base form tears
' down its window.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid's columns are declared separately below as thirteen text-box columns: Column0
    ''' through Column11 plus QTY.
    ''' </summary>
    Friend WithEvents dgvLoadOut As System.Windows.Forms.DataGridView
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblLoadout As System.Windows.Forms.Label
    Friend WithEvents lblAircraft As System.Windows.Forms.Label
    ''' <summary>
    ''' The digit suffix 1 to 9 is shared by the lblHpt, lblWpn, lblAmount, lblPylon and lblRack
    ''' groups, so labels with the same digit belong together. The shuffled declaration order has no
    ''' effect on layout or behaviour.
    ''' </summary>
    Friend WithEvents lblHpt9 As System.Windows.Forms.Label
    Friend WithEvents lblHpt8 As System.Windows.Forms.Label
    Friend WithEvents lblHpt7 As System.Windows.Forms.Label
    Friend WithEvents lblHpt6 As System.Windows.Forms.Label
    Friend WithEvents lblHpt5 As System.Windows.Forms.Label
    Friend WithEvents lblHpt4 As System.Windows.Forms.Label
    Friend WithEvents lblHpt2 As System.Windows.Forms.Label
    Friend WithEvents lblHpt1 As System.Windows.Forms.Label
    Friend WithEvents lblHpt3 As System.Windows.Forms.Label
    Friend WithEvents lblWpn7 As System.Windows.Forms.Label
    Friend WithEvents lblWpn9 As System.Windows.Forms.Label
    Friend WithEvents lblWpn8 As System.Windows.Forms.Label
    Friend WithEvents lblWpn6 As System.Windows.Forms.Label
    Friend WithEvents lblWpn1 As System.Windows.Forms.Label
    Friend WithEvents lblWpn3 As System.Windows.Forms.Label
    Friend WithEvents lblWpn2 As System.Windows.Forms.Label
    Friend WithEvents lblWpn4 As System.Windows.Forms.Label
    Friend WithEvents lblWpn5 As System.Windows.Forms.Label
    Friend WithEvents lblAmount7 As System.Windows.Forms.Label
    Friend WithEvents lblAmount9 As System.Windows.Forms.Label
    Friend WithEvents lblAmount8 As System.Windows.Forms.Label
    Friend WithEvents lblAmount6 As System.Windows.Forms.Label
    Friend WithEvents lblAmount1 As System.Windows.Forms.Label
    Friend WithEvents lblAmount3 As System.Windows.Forms.Label
    Friend WithEvents lblAmount2 As System.Windows.Forms.Label
    Friend WithEvents lblAmount4 As System.Windows.Forms.Label
    Friend WithEvents lblAmount5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each ToolTip instance keeps its own delays and display settings, and text is attached per
    ''' control through SetToolTip. Keeping three separate instances lets the three kinds of tip be
    ''' configured independently.
    ''' </summary>
    Friend WithEvents tltPylon As System.Windows.Forms.ToolTip
    Friend WithEvents tltRack As System.Windows.Forms.ToolTip
    Friend WithEvents tltWpnID As System.Windows.Forms.ToolTip
    Friend WithEvents lblEmptyWeight As System.Windows.Forms.Label
    Friend WithEvents lblEmptyW As System.Windows.Forms.Label
    Friend WithEvents lblLoadW As System.Windows.Forms.Label
    Friend WithEvents lblLoad As System.Windows.Forms.Label
    Friend WithEvents lblFuelW As System.Windows.Forms.Label
    Friend WithEvents lblFuel As System.Windows.Forms.Label
    Friend WithEvents lblGrossW As System.Windows.Forms.Label
    Friend WithEvents lblGross As System.Windows.Forms.Label
    Friend WithEvents picLoadout As System.Windows.Forms.PictureBox
    Friend WithEvents lblDragVal As System.Windows.Forms.Label
    Friend WithEvents lblDrag As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblMaxW As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblAC As System.Windows.Forms.Label
    Friend WithEvents lblFLL As System.Windows.Forms.Label
    Friend WithEvents lblECM As System.Windows.Forms.Label
    Friend WithEvents lblAG As System.Windows.Forms.Label
    Friend WithEvents lblAA As System.Windows.Forms.Label
    ''' <summary>
    ''' These columns are fields in their own right, so code can refer to a column directly instead
    ''' of looking it up by index or name.
    ''' </summary>
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chbTgp As System.Windows.Forms.CheckBox
    Friend WithEvents chbHTS As System.Windows.Forms.CheckBox
    Friend WithEvents lblPylon9 As System.Windows.Forms.Label
    Friend WithEvents lblPylon8 As System.Windows.Forms.Label
    Friend WithEvents lblPylon6 As System.Windows.Forms.Label
    Friend WithEvents lblPylon1 As System.Windows.Forms.Label
    Friend WithEvents lblPylon2 As System.Windows.Forms.Label
    Friend WithEvents lblPylon4 As System.Windows.Forms.Label
    Friend WithEvents lblPylon3 As System.Windows.Forms.Label
    Friend WithEvents lblPylon7 As System.Windows.Forms.Label
    Friend WithEvents lblPylon5 As System.Windows.Forms.Label
    Friend WithEvents lblRack5 As System.Windows.Forms.Label
    Friend WithEvents lblRack7 As System.Windows.Forms.Label
    Friend WithEvents lblRack3 As System.Windows.Forms.Label
    Friend WithEvents lblRack9 As System.Windows.Forms.Label
    Friend WithEvents lblRack8 As System.Windows.Forms.Label
    Friend WithEvents lblRack6 As System.Windows.Forms.Label
    Friend WithEvents lblRack1 As System.Windows.Forms.Label
    Friend WithEvents lblRack2 As System.Windows.Forms.Label
    Friend WithEvents lblRack4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so checking one of these
    ''' four clears the others placed in the same container.
    ''' </summary>
    Friend WithEvents rbnLead As System.Windows.Forms.RadioButton
    Friend WithEvents rbnWingman As System.Windows.Forms.RadioButton
    Friend WithEvents rbnElemWingman As System.Windows.Forms.RadioButton
    Friend WithEvents rbnElemLead As System.Windows.Forms.RadioButton

    'DataLayer
    Private m_Close As Boolean
    Private m_Version As Boolean
    'public variables
    Public SelAcft As Integer
    'private variables
    Private OldRow As Integer 'autosave active row after leaving a row (or clicking a cell)
    Private ActiveRow As Integer 'selected row
    Private ActiveHpt As Integer 'current cell column
    Private ActiveCell As Point 'current cell ID
    Private EmptyWeight As Integer 'empty aircraft weight
    Private LoadWeight As Integer 'weight of all current armament
    Private GrossWeight As Integer 'total weight (bombs and fuel)
    Private MaxWeight As Integer 'max TO mass (result can vary in case of different fuel quantities)
    Private LoadDrag As Integer 'drag of the current armament
    Private TotalDrag As Integer 'total drag
    Private IntFuel As Integer 'selected INT fuel in lbs
    Private ExtFuel As Integer 'selected EXT fuel in lbs
    Private TotalFuel As integer 'total fuel used for TWR/TRR calculation
    ''' <summary>
    ''' Lead1 to Lead9 use the same 1 to 9 numbering as the label groups. They are public and start
    ''' as False until something sets them.
    ''' </summary>
    Public Lead1 As Boolean
    Public Lead2 As Boolean
    Public Lead3 As Boolean
    Public Lead4 As Boolean
    Public Lead5 As Boolean
    Public Lead6 As Boolean
    Public Lead7 As Boolean
    Public Lead8 As Boolean
    Public Lead9 As Boolean
    Private DispRow As Integer
    Private m_PilotSeat As Integer

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when no designer component was added to the container, and
            ' AndAlso skips the Dispose call in that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this call in Finally makes the base form release its handle and child
            ' controls even if disposing the container throws. The exception still propagates to
            ' the caller afterwards.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
