Partial Class fclsMain
    Inherits System.Windows.Forms.Form


    Friend WithEvents chbShowSearchOwnside As System.Windows.Forms.CheckBox
#Region " Windows Form Designer generated code "

    Friend WithEvents trbFill As System.Windows.Forms.TrackBar
    Friend WithEvents lblFillPerc As System.Windows.Forms.Label
    Friend WithEvents lblCircleFill As System.Windows.Forms.Label
    Friend WithEvents lblColorSearch As System.Windows.Forms.Label

    Friend WithEvents tsbWeather As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSeperator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWeather As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents pnlMapCallsignRed As System.Windows.Forms.Panel
    Friend WithEvents pnlMapCallsignGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlMapMissionRed As System.Windows.Forms.Panel
    Friend WithEvents pnlMapMissionGreen As System.Windows.Forms.Panel
    Friend WithEvents cntDataCard As WeaponDeliveryPlanner.cntDataCard

    Friend WithEvents cntDTC As WeaponDeliveryPlanner.cntDTC
    Friend WithEvents cntHADB As WeaponDeliveryPlanner.cntHADB
    Friend WithEvents cntMunition As WeaponDeliveryPlanner.cntMunition

    Friend WithEvents cntPopUp As WeaponDeliveryPlanner.cntPopUp
    Friend WithEvents cntPerformance As WeaponDeliveryPlanner.cntPerformance

    Friend WithEvents cntThreats As WeaponDeliveryPlanner.cntThreats
    Friend WithEvents cntTOSS As WeaponDeliveryPlanner.cntTOSS
    Friend WithEvents chbCheatSamInActive As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowVortac As System.Windows.Forms.CheckBox
    Friend WithEvents chbAirstrips As System.Windows.Forms.CheckBox
    Friend WithEvents chbTcnMaxRange As System.Windows.Forms.CheckBox
    Friend WithEvents lblThrSize As System.Windows.Forms.Label
    Friend WithEvents grpPackage As System.Windows.Forms.GroupBox
    Friend WithEvents chbElm5 As System.Windows.Forms.CheckBox
    Friend WithEvents chbElm4 As System.Windows.Forms.CheckBox
    Friend WithEvents chbElm3 As System.Windows.Forms.CheckBox
    Friend WithEvents chbElm2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbElm1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblBullseye As System.Windows.Forms.Label
    Friend WithEvents chbShowBullsEyeCursor As System.Windows.Forms.CheckBox
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenMission As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent0 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents chbPreventEnlarge As System.Windows.Forms.CheckBox
    Friend WithEvents tsbMissionBrief As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuBriefing As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAtoTgtList As System.Windows.Forms.MenuItem
    Friend WithEvents lblElv As System.Windows.Forms.Label
    Friend WithEvents chbTranspartent As System.Windows.Forms.CheckBox


    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents cboTextColor As System.Windows.Forms.ComboBox
    Friend WithEvents trayicon As System.Windows.Forms.NotifyIcon
    Private WithEvents m_TrayMenu As System.Windows.Forms.ContextMenuStrip
    Private WithEvents mnuTrayDisplayForm As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuTrayLoc As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuTraySep1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents mnuTrayExit As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents pdoc As System.Drawing.Printing.PrintDocument

#End Region
End Class
