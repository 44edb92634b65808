Public Class diaProgCfg

    ' Entries read "COM n", so the port number starts at character 5. TestSerialPort keeps the
    ' speed it finds in ComSpeed; the port itself is only taken on OK.
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        Dim OldPort As Integer = CurrComPort

        CurrComPort = Val(Mid(cbComPorts.Text, 5))
        If TestSerialPort() Then
            cmdTest.Text = "Found at " & ComSpeed
        Else
            cmdTest.Text = "Test"
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
        End If
        CurrComPort = OldPort
    End Sub

    ' OK keeps the port and speed in rcps.ini the way FixRCPSfile writes it.
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim x As Integer

        CurrComPort = Val(Mid(cbComPorts.Text, 5))
        IniData.CurrComPort = CurrComPort
        IniData.ComSpeed = ComSpeed
        x = FreeFile()
        FileOpen(x, MyPath & "\rcps.ini", OpenMode.Binary)
        FilePut(x, IniData)
        FileClose(x)
        frmMain.cmdProgRadio.Enabled = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
