Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbNXDNGain As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAnalog_gain22dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain19dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain16dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain12dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain9dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain6dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain3dB As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnalog_gain0dB As System.Windows.Forms.RadioButton
    Friend WithEvents gbAnalogTx As System.Windows.Forms.GroupBox
    Friend WithEvents hsAnalogGain As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbAnalogGain As System.Windows.Forms.RichTextBox
    Friend WithEvents gbRXDeEmphasis As System.Windows.Forms.GroupBox
    Friend WithEvents rbRXFlat As System.Windows.Forms.RadioButton
    Friend WithEvents rbRXDE As System.Windows.Forms.RadioButton
    Friend WithEvents gbTXPreEmphasis As System.Windows.Forms.GroupBox
    Friend WithEvents rbTXFlat As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXPre As System.Windows.Forms.RadioButton
    Friend WithEvents gbRXGN As System.Windows.Forms.GroupBox
    Friend WithEvents hsRXGN As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbRXGN As System.Windows.Forms.RichTextBox
    Friend WithEvents gbLoSqSet As System.Windows.Forms.GroupBox
    Friend WithEvents hsLoSqSet As System.Windows.Forms.HScrollBar
    Friend WithEvents lbLoSq As System.Windows.Forms.Label
    Friend WithEvents rtbLoSqSet As System.Windows.Forms.RichTextBox
    Friend WithEvents gbCDLogicLvl As System.Windows.Forms.GroupBox
    Friend WithEvents rbCarDetLo As System.Windows.Forms.RadioButton
    Friend WithEvents rbCarDetHi As System.Windows.Forms.RadioButton
    Friend WithEvents gbSQEnabled As System.Windows.Forms.GroupBox
    Friend WithEvents rbSQ_En_Off As System.Windows.Forms.RadioButton
    Friend WithEvents rbSQ_En_On As System.Windows.Forms.RadioButton
    Friend WithEvents gbHiSq As System.Windows.Forms.GroupBox
    Friend WithEvents hsHiSq As System.Windows.Forms.HScrollBar
    Friend WithEvents lblHiSq As System.Windows.Forms.Label
    Friend WithEvents rtbHiSq As System.Windows.Forms.RichTextBox
    Friend WithEvents tpAlignment As System.Windows.Forms.TabPage
    Friend WithEvents tcAlign As System.Windows.Forms.TabControl
    Friend WithEvents tpDevBal As System.Windows.Forms.TabPage
    Friend WithEvents pnlDevBal As System.Windows.Forms.Panel
    Friend WithEvents tlpDevBal_1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbMODBALCh8 As System.Windows.Forms.RichTextBox

End Class
