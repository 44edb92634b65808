Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbRXFreq_3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXFreq_4 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTX_Freq As System.Windows.Forms.Label
    Friend WithEvents rtbTXFreq_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_4 As System.Windows.Forms.RichTextBox
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents gbCOMNLOPWR As System.Windows.Forms.GroupBox
    Friend WithEvents hsCOMNLOPWR As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbCOMNLOPWR As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpPower2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents chkBCLTxInhibitCH8 As System.Windows.Forms.CheckBox
    Public WithEvents chkBCLTxInhibitCH7 As System.Windows.Forms.CheckBox
    Public WithEvents chkBCLTxInhibitCH5 As System.Windows.Forms.CheckBox
    Public WithEvents chkBCLTxInhibitCH6 As System.Windows.Forms.CheckBox
    Friend WithEvents rtbPWRHCh8 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents rtbPWRHCh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRLCh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents rtbPWRHCh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRLCh8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRLCh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRLCh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpPower1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents chkBCLTxInhibitCH1 As System.Windows.Forms.CheckBox
    Public WithEvents chkBCLTxInhibitCH2 As System.Windows.Forms.CheckBox
    Public WithEvents chkBCLTxInhibitCH3 As System.Windows.Forms.CheckBox
End Class
