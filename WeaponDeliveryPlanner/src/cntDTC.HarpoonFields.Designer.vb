Option Strict Off
Option Explicit On
Partial Public Class cntDTC
	Inherits System.Windows.Forms.UserControl
#Region "Form Designer"
	''' <summary>
	''' WithEvents ties any handler declared with a Handles clause to whatever this field holds.
	''' Assigning a different Button here moves those handlers to the new instance and drops them
	''' from the old one.
	''' </summary>
	Friend WithEvents btnChangeLine44 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine43 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine42 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine41 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine50 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine49 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine48 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine47 As System.Windows.Forms.Button
	Friend WithEvents btnChangeLine46 As System.Windows.Forms.Button
	''' <summary>
	''' Friend makes these controls reachable from any code in the same assembly, not just this
	''' control. Renaming or retyping one affects those callers as well as the Handles clauses that
	''' name it.
	''' </summary>
	Friend WithEvents tabOpen As System.Windows.Forms.TabPage
	Friend WithEvents tabHarpoon As System.Windows.Forms.TabPage
	Friend WithEvents grpHpnControl As System.Windows.Forms.GroupBox
	Friend WithEvents btnCopyHpnCtoM As System.Windows.Forms.Button
	Friend WithEvents btnHpnInfo As System.Windows.Forms.Button
	Friend WithEvents btnCopyHpnMtoC As System.Windows.Forms.Button
	Friend WithEvents btnClearHpn As System.Windows.Forms.Button
	Friend WithEvents lblHpnCamp_TE As System.Windows.Forms.Label
	Friend WithEvents btnHpnCampaign As System.Windows.Forms.Button
	Friend WithEvents btnSaveDtcHpn As System.Windows.Forms.Button
	Friend WithEvents btnHpnTE As System.Windows.Forms.Button
	Friend WithEvents lblHpnCallsignName As System.Windows.Forms.Label
	Friend WithEvents lblHpnMissionName As System.Windows.Forms.Label
	Friend WithEvents pnlHpnMissionGreen As System.Windows.Forms.Panel
	Friend WithEvents pnlHpnMissionRed As System.Windows.Forms.Panel
	Friend WithEvents pnlHpnCallsignGreen As System.Windows.Forms.Panel
	Friend WithEvents pnlHpnCallsignRed As System.Windows.Forms.Panel
	Friend WithEvents grpHpnStpt As System.Windows.Forms.GroupBox
	''' <summary>
	''' The numbered fields from here on come in groups that count down from 10 to 1, with one of
	''' each group per suffix. Adding or removing a suffix means doing it in every group so the
	''' numbering stays parallel.
	''' </summary>
	Friend WithEvents lblHpnAction10 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction9 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction8 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction7 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction6 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction5 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction4 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction3 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction2 As System.Windows.Forms.Label
	Friend WithEvents lblHpnAction1 As System.Windows.Forms.Label
	Friend WithEvents btnHpnChange_10 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_9 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_8 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_7 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_6 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_5 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_4 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_3 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_2 As System.Windows.Forms.Button
	Friend WithEvents btnHpnChange_1 As System.Windows.Forms.Button
	Friend WithEvents lblHpnElvName_10 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_9 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_8 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_7 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_6 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_5 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_4 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_3 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_2 As System.Windows.Forms.Label
	Friend WithEvents lblHpnElvName_1 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_10 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_9 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_8 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_7 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_6 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_5 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_4 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_3 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_2 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_E_1 As System.Windows.Forms.Label
	Friend WithEvents lblHe_10 As System.Windows.Forms.Label
	Friend WithEvents lblHe_9 As System.Windows.Forms.Label
	Friend WithEvents lblHe_8 As System.Windows.Forms.Label
	Friend WithEvents lblHe_7 As System.Windows.Forms.Label
	Friend WithEvents lblHe_6 As System.Windows.Forms.Label
	Friend WithEvents lblHe_5 As System.Windows.Forms.Label
	Friend WithEvents lblHe_4 As System.Windows.Forms.Label
	Friend WithEvents lblHe_3 As System.Windows.Forms.Label
	Friend WithEvents lblHe_2 As System.Windows.Forms.Label
	Friend WithEvents lblHe_1 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_N_10 As System.Windows.Forms.Label
	Friend WithEvents lblHpn_N_9 As System.Windows.Forms.Label
#End Region
End Class
