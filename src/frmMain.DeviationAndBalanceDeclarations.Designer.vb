Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbDevACh8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh5 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents rtbMODBALCh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMODBALCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevACh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevSCh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDevNCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
End Class
