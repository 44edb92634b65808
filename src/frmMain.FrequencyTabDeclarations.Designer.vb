Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rbNXDNbwSCH6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDNbwNCH6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANALOGCH6 As System.Windows.Forms.RadioButton
    Friend WithEvents flpBandwidthCH5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbNXDNbwSCH5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDNbwNCH5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANALOGCH5 As System.Windows.Forms.RadioButton
    Friend WithEvents rtbRXFreq_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXFreq_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXFreq_6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXFreq_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents flpBandwidthCH4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbNXDNbwSCH4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDNbwNCH4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANALOGCH4 As System.Windows.Forms.RadioButton
    Friend WithEvents lblFreqChanNumb_8 As System.Windows.Forms.Label
    Friend WithEvents flpBandwidthCH1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbNXDNbwSCH1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDNbwNCH1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANALOGCH1 As System.Windows.Forms.RadioButton
    Friend WithEvents flpBandwidthCH3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbNXDNbwSCH3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNXDNbwNCH3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANALOGCH3 As System.Windows.Forms.RadioButton
    Friend WithEvents lblFreqChanNumb_5 As System.Windows.Forms.Label
    Friend WithEvents lblFreqChanNumb_6 As System.Windows.Forms.Label
    Friend WithEvents lblFreqChanNumb_7 As System.Windows.Forms.Label
    Friend WithEvents lblBandwidth As System.Windows.Forms.Label
    Friend WithEvents lblFreqChan As System.Windows.Forms.Label
    Friend WithEvents lblFreqChanNumb_1 As System.Windows.Forms.Label
    Friend WithEvents lblFreqChanNumb_3 As System.Windows.Forms.Label
    Friend WithEvents lblFreqChanNumb_4 As System.Windows.Forms.Label
    Friend WithEvents lblRX_Freq As System.Windows.Forms.Label
    Friend WithEvents rtbRXFreq_1 As System.Windows.Forms.RichTextBox
End Class
