Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlpNXDNparms_CH8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_8 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDestID_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSQType_8 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_8 As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpNXDNparms_CH5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_5 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbSQType_5 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDestID_5 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_5 As System.Windows.Forms.ComboBox
    Friend WithEvents tlpNXDNparms_CH7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_7 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_7 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbDestID_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbSQType_7 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_7 As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpNXDNparms_CH6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_6 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_6 As System.Windows.Forms.RichTextBox
End Class
