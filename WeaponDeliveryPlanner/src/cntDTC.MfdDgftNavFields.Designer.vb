Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chbDGFT_MFD4_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD4_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD4_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboDGFT4_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT4_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT4_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblDGFT_MFD3 As System.Windows.Forms.Label
    Friend WithEvents chbDGFT_MFD3_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD3_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD3_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboDGFT3_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT3_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT3_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblDGFT_MFD2 As System.Windows.Forms.Label
    Friend WithEvents chbDGFT_MFD2_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD2_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD2_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboDGFT2_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT2_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT2_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblDGFT_MFD1 As System.Windows.Forms.Label
    Friend WithEvents chbDGFT_MFD1_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD1_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbDGFT_MFD1_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboDGFT1_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT1_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboDGFT1_Left As System.Windows.Forms.ComboBox
    Friend WithEvents grpNAV As System.Windows.Forms.GroupBox
    Friend WithEvents lblNAV_MFD4 As System.Windows.Forms.Label
    Friend WithEvents chbNAV_MFD4_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD4_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD4_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboNAV4_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV4_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV4_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblNAV_MFD3 As System.Windows.Forms.Label
    Friend WithEvents chbNAV_MFD3_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD3_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD3_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboNAV3_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV3_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV3_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblNAV_MFD2 As System.Windows.Forms.Label
    Friend WithEvents chbNAV_MFD2_Right As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD2_Center As System.Windows.Forms.CheckBox
    Friend WithEvents chbNAV_MFD2_Left As System.Windows.Forms.CheckBox
    Friend WithEvents cboNAV2_Right As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV2_Center As System.Windows.Forms.ComboBox
    Friend WithEvents cboNAV2_Left As System.Windows.Forms.ComboBox
    Friend WithEvents lblNAV_MFD1 As System.Windows.Forms.Label

End Class
