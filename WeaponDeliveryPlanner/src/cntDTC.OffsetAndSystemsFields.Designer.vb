Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Systems Tab"
    ''' <summary>
    ''' Each field is declared Friend WithEvents. Any Handles clause in this class binds to whatever
    ''' control the field holds at the time. Assigning a new control to a field moves those handlers
    ''' to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents lblVIPOA2_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA2_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTRPnrVIP_OA2 As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA2_BRG As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend lets every type in the assembly reach these controls directly. Renaming or retyping a
    ''' field affects code outside this file as well as code inside it.
    ''' </summary>
    Friend WithEvents grpVIPOA1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVIPOA1_ELV_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_RNG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_BRG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_STPTnr As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTRPnrVIP_OA1 As System.Windows.Forms.Label
    Friend WithEvents lblVIPOA1_BRG As System.Windows.Forms.Label
    Friend WithEvents grpVRPPUP As System.Windows.Forms.GroupBox
    Friend WithEvents lblVRPPUP_ELV_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_RNG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_BRG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_STPTnr As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTPTnr_VRPPUP As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUP_BRG As System.Windows.Forms.Label
    Friend WithEvents grpVRP As System.Windows.Forms.GroupBox
    Friend WithEvents lblVRP_ELV_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRP_RNG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRP_BRG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVRP_STPTnr As System.Windows.Forms.Label
    Friend WithEvents lblVRP_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVRP_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTPTnrVRP As System.Windows.Forms.Label
    Friend WithEvents lblVRP_BRG As System.Windows.Forms.Label
    Friend WithEvents grpVIPPUP As System.Windows.Forms.GroupBox
    Friend WithEvents lblVIPPUP_ELV_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_RNG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_BRG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_STPTnr As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTPTnrVIPPUP As System.Windows.Forms.Label
    Friend WithEvents lblVIPPUP_BRG As System.Windows.Forms.Label
    Friend WithEvents grpVIP As System.Windows.Forms.GroupBox
    Friend WithEvents lblVIP_ELV_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIP_RNG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIP_BRG_VAL As System.Windows.Forms.Label
    Friend WithEvents lblVIP_STPTnr As System.Windows.Forms.Label
    Friend WithEvents lblVIP_ELV As System.Windows.Forms.Label
    Friend WithEvents lblVIP_RNG As System.Windows.Forms.Label
    Friend WithEvents lblSTPTnrVIP As System.Windows.Forms.Label
    Friend WithEvents lblVIP_BRG As System.Windows.Forms.Label
    Friend WithEvents tabSystems As System.Windows.Forms.TabPage
    Friend WithEvents grpMiscPanel As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Because of WithEvents, setting this field to Nothing unhooks any Handles-bound events on the
    ''' combo box. Events raised while it is Nothing reach no handler here.
    ''' </summary>
    Friend WithEvents cboMasterArm As System.Windows.Forms.ComboBox
    Friend WithEvents lblMasterArm As System.Windows.Forms.Label
    Friend WithEvents grpQuickSystem As System.Windows.Forms.GroupBox
    Friend WithEvents btnTakeOff As System.Windows.Forms.Button
    Friend WithEvents btnTaxi As System.Windows.Forms.Button
    Friend WithEvents btnRamp As System.Windows.Forms.Button
    Friend WithEvents grpBackup_SYS As System.Windows.Forms.GroupBox
    Friend WithEvents btnSystems_Load As System.Windows.Forms.Button
    Friend WithEvents btnSystems_Save As System.Windows.Forms.Button
    Friend WithEvents lblCallsignSys As System.Windows.Forms.Label
    Friend WithEvents grpWingSpans As System.Windows.Forms.GroupBox
    Friend WithEvents lblValEF2000 As System.Windows.Forms.Label
    Friend WithEvents lblValA10 As System.Windows.Forms.Label
    Friend WithEvents lblValF4 As System.Windows.Forms.Label
    Friend WithEvents lblValF5 As System.Windows.Forms.Label
    Friend WithEvents lblValF14 As System.Windows.Forms.Label
    Friend WithEvents lblValF15 As System.Windows.Forms.Label
    Friend WithEvents lblValF16 As System.Windows.Forms.Label
    Friend WithEvents lblValF18 As System.Windows.Forms.Label
    Friend WithEvents lblValM2000 As System.Windows.Forms.Label
    Friend WithEvents lblNameEF2000 As System.Windows.Forms.Label
    Friend WithEvents lblValTornado As System.Windows.Forms.Label
    Friend WithEvents lblNameTornado As System.Windows.Forms.Label
    Friend WithEvents lblNameM2000 As System.Windows.Forms.Label
    Friend WithEvents lblNameF18 As System.Windows.Forms.Label
    Friend WithEvents lblNameF16 As System.Windows.Forms.Label
    Friend WithEvents lblNameF15 As System.Windows.Forms.Label
    Friend WithEvents lblNameF14 As System.Windows.Forms.Label
    Friend WithEvents lblNameF5 As System.Windows.Forms.Label
    Friend WithEvents lblNameF4 As System.Windows.Forms.Label
    Friend WithEvents lblNameA10 As System.Windows.Forms.Label
    Friend WithEvents lblValSU27 As System.Windows.Forms.Label
    Friend WithEvents lblValSU25 As System.Windows.Forms.Label
    Friend WithEvents lblValSU17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so lblvalMig31 and lblValMig31 are the same
    ''' name. A second declaration that differs only in case would not compile.
    ''' </summary>
    Friend WithEvents lblvalMig31 As System.Windows.Forms.Label
    Friend WithEvents lblValMig29 As System.Windows.Forms.Label
    Friend WithEvents lblValMig27 As System.Windows.Forms.Label
    Friend WithEvents lblValMig25 As System.Windows.Forms.Label
    Friend WithEvents lblValMig23 As System.Windows.Forms.Label
    Friend WithEvents lblValMig21 As System.Windows.Forms.Label
    Friend WithEvents lblValMig17 As System.Windows.Forms.Label
    Friend WithEvents lblNameSU27 As System.Windows.Forms.Label
    Friend WithEvents lblNameSU25 As System.Windows.Forms.Label
    Friend WithEvents lblNameSU17 As System.Windows.Forms.Label

#End Region

End Class
