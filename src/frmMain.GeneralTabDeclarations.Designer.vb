Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbPWRLCh2 As System.Windows.Forms.RichTextBox
    Public WithEvents chkBCLTxInhibitCH4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblPWRLCh As System.Windows.Forms.Label
    Friend WithEvents rtbPWRLCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblPerChVal1 As System.Windows.Forms.Label
    Friend WithEvents lblPerChVal As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblPerChVal2 As System.Windows.Forms.Label
    Friend WithEvents lblBCLTxInhibit As System.Windows.Forms.Label
    Friend WithEvents rtbPWRLCh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRLCh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCustID As System.Windows.Forms.RichTextBox
    Public WithEvents LblCustomerID As System.Windows.Forms.Label
    Friend WithEvents gbTXTimeOutTimer As System.Windows.Forms.GroupBox
    Friend WithEvents rtbTXTimeOut As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTXTimeOut As System.Windows.Forms.Label
    Friend WithEvents rbTXTimerOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXTimerOn As System.Windows.Forms.RadioButton
    Friend WithEvents gbCOMNHIPWR As System.Windows.Forms.GroupBox
    Friend WithEvents hsCOMNHIPWR As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbCOMNHIPWR As System.Windows.Forms.RichTextBox
    Friend WithEvents gbTestPin As System.Windows.Forms.GroupBox
    Friend WithEvents rbPTT_Pol_Lo As System.Windows.Forms.RadioButton
    Friend WithEvents rbPTT_Pol_Hi As System.Windows.Forms.RadioButton
    Friend WithEvents gbRedLed As System.Windows.Forms.GroupBox
    Friend WithEvents rbTX As System.Windows.Forms.RadioButton
    Friend WithEvents rbRdOff As System.Windows.Forms.RadioButton
    Friend WithEvents gbGreenLed As System.Windows.Forms.GroupBox
    Friend WithEvents rbRXData As System.Windows.Forms.RadioButton
    Friend WithEvents rbCarDet As System.Windows.Forms.RadioButton
    Friend WithEvents rbPowerOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrOFF As System.Windows.Forms.RadioButton
    Friend WithEvents rbRXSynthLock As System.Windows.Forms.RadioButton
    Friend WithEvents tpNXDN As System.Windows.Forms.TabPage
End Class
