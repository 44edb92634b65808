' The key for slot KeyIndex + 1 goes to RadioData.NXDNPrefs.stCypher_2(KeyIndex), where
' cmdEntKeyData_Click reads it.
Public Class DiaEnterKeyData

    Private Sub DiaEnterKeyData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Slots are shown counting from 1, so KeyIndex 0 appears as "Key 1".
        lblKey.Text = "Key " & (KeyIndex + 1) & " (64 hex digits):"
        txtKey.Text = RadioData.NXDNPrefs.stCypher_2(KeyIndex)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Load only reads stCypher_2; the stored key changes here, when OK is clicked.
        RadioData.NXDNPrefs.stCypher_2(KeyIndex) = txtKey.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
