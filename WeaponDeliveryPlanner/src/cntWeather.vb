' Declares the designer-managed parts of a Windows Forms user control: sets of pressure controls
' keyed by weather condition and time of day, each built from a track bar or dial plus unit and
' value labels, along with a few private working fields. The control fields are grouped per
' condition, and most groups share a common pattern of a group box, a track bar, fixed scale
' labels and paired unit/value labels. One condition uses a dial control from MIL.Controls instead
' of a track bar.
Imports MIL.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntWeather
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that methods of this class can bind its events
    ''' through Handles clauses. Friend access lets other code in the same assembly reach it.
    ''' </summary>
    Friend WithEvents lblMbFairNight As System.Windows.Forms.Label
    Friend WithEvents lblInHgFairNight As System.Windows.Forms.Label
    Friend WithEvents lbl1013FairNight As System.Windows.Forms.Label
    Friend WithEvents lbl950FairNight As System.Windows.Forms.Label
    Friend WithEvents lbl1050FairNight As System.Windows.Forms.Label
    Friend WithEvents trbPressureFairNight As System.Windows.Forms.TrackBar
    Friend WithEvents grpPressureFairDay As System.Windows.Forms.GroupBox
    Friend WithEvents lblMbFairDayVal As System.Windows.Forms.Label
    Friend WithEvents lblInHgFairDayVal As System.Windows.Forms.Label
    Friend WithEvents lblMbFairDay As System.Windows.Forms.Label
    Friend WithEvents lblInHgFairDay As System.Windows.Forms.Label
    Friend WithEvents lbl1013FairDay As System.Windows.Forms.Label
    Friend WithEvents lbl950FairDay As System.Windows.Forms.Label
    Friend WithEvents lbl1050FairDay As System.Windows.Forms.Label
    Friend WithEvents trbPressureFairDay As System.Windows.Forms.TrackBar
    Friend WithEvents grpPressurePoorNight As System.Windows.Forms.GroupBox
    Friend WithEvents lblMbPoorNightVal As System.Windows.Forms.Label
    Friend WithEvents lblInHgPoorNightVal As System.Windows.Forms.Label
    Friend WithEvents lblMbPoorNight As System.Windows.Forms.Label
    Friend WithEvents lblInHgPoorNight As System.Windows.Forms.Label
    Friend WithEvents lbl1013PoorNight As System.Windows.Forms.Label
    Friend WithEvents lbl950PoorNight As System.Windows.Forms.Label
    Friend WithEvents lbl1050PoorNight As System.Windows.Forms.Label
    Friend WithEvents trbPressurePoorNight As System.Windows.Forms.TrackBar
    Friend WithEvents grpPressurePoorDay As System.Windows.Forms.GroupBox
    Friend WithEvents lblMbPoorDayVal As System.Windows.Forms.Label
    Friend WithEvents lblInHgPoorDayVal As System.Windows.Forms.Label
    Friend WithEvents lblMbPoorDay As System.Windows.Forms.Label
    Friend WithEvents lblInHgPoorDay As System.Windows.Forms.Label
    Friend WithEvents lbl1013PoorDay As System.Windows.Forms.Label
    Friend WithEvents lbl950PoorDay As System.Windows.Forms.Label
    Friend WithEvents lbl1050PoorDay As System.Windows.Forms.Label
    Friend WithEvents trbPressurePoorDay As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' These labels keep their trailing underscores as named, so any handler or designer reference
    ''' must use the exact names.
    ''' </summary>
    Friend WithEvents lblMbGoodDawn_Val As System.Windows.Forms.Label
    Friend WithEvents lblInHgGoodDawn_Val As System.Windows.Forms.Label
    Friend WithEvents lblMbGoodDawn_ As System.Windows.Forms.Label
    Friend WithEvents lblInHgGoodDawn_ As System.Windows.Forms.Label
    ''' <summary>
    ''' The good-dawn pressure is shown on a dial control rather than a track bar.
    ''' </summary>
    Friend WithEvents dlcPressGoodDawn As MIL.Controls.DialControl

    Dim P As clsPhyconst

    ''' <summary>
    ''' A class-level Dim is private, so this value is visible only inside cntWeather.
    ''' </summary>
    Dim Type As Integer

    ''' <summary>
    ''' Being a Single field rather than a Const, it starts at 0 and must be assigned before any
    ''' value is scaled by it.
    ''' </summary>
    Dim HPA_TO_INCHESHG As Single
End Class
