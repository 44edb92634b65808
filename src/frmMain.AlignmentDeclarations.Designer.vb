Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents rtbDevSCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblDevSCh As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents gbRXOffset As System.Windows.Forms.GroupBox
    Friend WithEvents hsRX_Offset As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbRX_Offset As System.Windows.Forms.RichTextBox
    Friend WithEvents gbModemProtocol2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNXDN_Prot As System.Windows.Forms.RadioButton
    Friend WithEvents rbSINE_GEN As System.Windows.Forms.RadioButton
    Friend WithEvents rbLowLatPro As System.Windows.Forms.RadioButton
    Friend WithEvents rb600HzModSetup As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDN1031HzMode As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXCarrierMode As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalogProt As System.Windows.Forms.RadioButton
    Friend WithEvents rbStrProt As System.Windows.Forms.RadioButton
    Friend WithEvents gbRXGain As System.Windows.Forms.GroupBox
    Friend WithEvents hsRX_Gain As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbRX_Gain As System.Windows.Forms.RichTextBox
    Friend WithEvents gbAAUBE As System.Windows.Forms.GroupBox
    Friend WithEvents gbABALH As System.Windows.Forms.GroupBox
    Friend WithEvents hsABALH As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbABALH As System.Windows.Forms.RichTextBox
    Friend WithEvents gbADEVH As System.Windows.Forms.GroupBox
    Friend WithEvents hsADEVH As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbADEVH As System.Windows.Forms.RichTextBox
    Friend WithEvents gbRXFreq As System.Windows.Forms.GroupBox
    Friend WithEvents hsRXFreq As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbRXFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents gbAALBE As System.Windows.Forms.GroupBox
    Friend WithEvents gbADEVL As System.Windows.Forms.GroupBox
    Friend WithEvents hsADEVL As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbADEVL As System.Windows.Forms.RichTextBox
    Friend WithEvents gbABALL As System.Windows.Forms.GroupBox
    Friend WithEvents hsABALL As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbABALL As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbSelectChan As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents hsTXFreq As System.Windows.Forms.HScrollBar
End Class
