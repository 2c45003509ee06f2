Partial Public Class cntDTC

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnChangeArea As System.Windows.Forms.Button
    Friend WithEvents btnClearPPT As System.Windows.Forms.Button
    Friend WithEvents btnLineCampaign As System.Windows.Forms.Button
    Friend WithEvents btnLineTE As System.Windows.Forms.Button
    Friend WithEvents btnLoad_Line As System.Windows.Forms.Button
    Friend WithEvents btnLoad_PPT As System.Windows.Forms.Button
    Friend WithEvents btnPPTCampaign As System.Windows.Forms.Button
    Friend WithEvents btnPptTE As System.Windows.Forms.Button
    Friend WithEvents btnSaveDtcLine As System.Windows.Forms.Button
    Friend WithEvents btnSaveDtcPpt As System.Windows.Forms.Button
    Friend WithEvents btnSave_Line As System.Windows.Forms.Button
    Friend WithEvents btnSave_PPT As System.Windows.Forms.Button
    Friend WithEvents grpBackupLine As System.Windows.Forms.GroupBox
    Friend WithEvents grpBackupPPT As System.Windows.Forms.GroupBox
    Friend WithEvents grpLine As System.Windows.Forms.GroupBox
    Friend WithEvents grpLinePoints As System.Windows.Forms.GroupBox
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents lblLineCallsignName As System.Windows.Forms.Label
    Friend WithEvents lblLineCamp_Te As System.Windows.Forms.Label
    Friend WithEvents lblLineMissionName As System.Windows.Forms.Label
    Friend WithEvents lblPPT_1 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_10 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_11 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_12 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_13 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_14 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_15 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_2 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_3 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_4 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_5 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_6 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_7 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_8 As System.Windows.Forms.Label
    Friend WithEvents lblPPT_9 As System.Windows.Forms.Label
    Friend WithEvents lblPptCallsignName As System.Windows.Forms.Label
    Friend WithEvents lblPptCamp_TE As System.Windows.Forms.Label
    Friend WithEvents lblPptMissionName As System.Windows.Forms.Label
    Friend WithEvents pnlLineCallsignGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlLineCallsignRed As System.Windows.Forms.Panel
    Friend WithEvents pnlLineMissionGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlLineMissionRed As System.Windows.Forms.Panel
    Friend WithEvents pnlPptCallsignGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlPptCallsignRed As System.Windows.Forms.Panel
    Friend WithEvents pnlPptMissionGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlPptMissionRed As System.Windows.Forms.Panel
    Friend WithEvents tabLines As System.Windows.Forms.TabPage

End Class
