''' <summary>
''' Saves and loads the radio's 1676-byte data block as a file that starts with a 48-byte header,
''' using module-level open and save dialogs. saveRadioData writes the header and then inBuf.
''' readRadioData reads the header and data into inbuffer, and copies them to inBuf only when the
''' header carries the expected ID. Both choose the .ccf or .rdf extension from frmMain.cbCCmode,
''' share one starting folder, and report a dismissed dialog through the global FileCancel flag.
''' </summary>
Module DiskLayer

    Public OpenFileDialog2 As New OpenFileDialog()
    Public SaveFileDialog2 As New SaveFileDialog()
    Public FCCID As String
    Public VoiceFilename As String
    Public HelpFileName As String
    Public strFileID As String
    Public strTemp As String
    ''' <summary>
    ''' Has 51 bytes, of which only the first 48 are written. Because it is module-level, any byte a
    ''' call does not set keeps its value from an earlier save.
    ''' </summary>
    Public FileHeader(50) As Byte
    Public i As Byte

    ''' <summary>
    ''' Returns True whether the file is written or the dialog is dismissed, so callers must check
    ''' FileCancel to tell the two apart.
    ''' </summary>
    Public Function saveRadioData() As Boolean
        Dim outFile As System.IO.FileStream
        Dim i As Integer
        Dim s As String
        FileCancel = False


        If frmMain.cbCCmode.Checked Then
            SaveFileDialog2.Filter = "Repeater Data Files (*.ccf)|*.ccf"
            SaveFileDialog1.FilterIndex = 1
        Else
            SaveFileDialog2.Filter = "Repeater Data Files (*.rdf)|*.rdf"
            SaveFileDialog1.FilterIndex = 1
        End If
        ' The first call starts both dialogs in the program folder, and later calls reuse the
        ' folder the user last picked.
        If SaveFileDialog2.InitialDirectory = "" Then
            SaveFileDialog2.InitialDirectory = Application.StartupPath
            OpenFileDialog2.InitialDirectory = Application.StartupPath
        End If

        OpenFileDialog2.InitialDirectory = SaveFileDialog2.InitialDirectory
        SaveFileDialog2.InitialDirectory = SaveFileDialog2.InitialDirectory

        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            FileName = SaveFileDialog2.FileName
            ' Appends the extension only when the path has no dot, so "C:\data\rep1" becomes
            ' "C:\data\rep1.rdf".
            If InStr(FileName, ".") = 0 Then
                If frmMain.cbCCmode.Checked Then
                    FileName = FileName & ".ccf"
                Else
                    FileName = FileName & ".rdf"
                End If
            End If
            ' Removes any existing file first and ignores errors, for example when the file does
            ' not exist.
            Try
                Kill(FileName)
            Catch ex As Exception
            End Try


            outFile = New System.IO.FileStream(FileName, System.IO.FileMode.Create)
            ' Header bytes 0 to 9 hold the ten-character ID text, with trailing spaces included.
            ' Byte 10 is set to 20.
            strFileID = "RRCP4     "
            For i = 0 To 9
                FileHeader(i) = Asc(Mid$(strFileID, i + 1, 1))
            Next
            FileHeader(10) = 20
            strTemp = "RLR-460                       "
            ' Bytes 11 to 28 take the first 18 characters of the model text.
            For i = 11 To 28
                FileHeader(i) = Asc(Mid$(strTemp, i - 10, 1))
            Next
            s = frmMain.lblFirmware.Text
            If s = "" Then s = "0.00"
            ' The firmware label fills bytes 29 to 32 only when it is exactly four characters
            ' long; an empty label becomes "0.00".
            If Len(s) = 4 Then
                FileHeader(29) = Asc(Mid$(s, 1, 1))
                FileHeader(30) = Asc(Mid$(s, 2, 1))
                FileHeader(31) = Asc(Mid$(s, 3, 1))
                FileHeader(32) = Asc(Mid$(s, 4, 1))
            End If


            ' Bytes 33 to 46 are zero and byte 47 is 2, which completes the 48 bytes written
            ' below.
            For i = 33 To 43
                FileHeader(i) = 0
            Next
            FileHeader(44) = 0
            FileHeader(45) = 0
            FileHeader(46) = 0
            FileHeader(47) = 2

            ' write out whole thing
            outFile.Write(FileHeader, 0, 48)

            ' 1676 bytes matches Plus_sizeof_uFactory0, the same length readRadioData reads back.
            outFile.Write(inBuf, 0, 1676)
            outFile.Close()
            Return True
        Else
            FileCancel = True
            Return True
        End If

    End Function

    ''' <summary>
    ''' Returns False both when the user cancels and when the file's ID does not match; only a match
    ''' updates inBuf and the firmware label.
    ''' </summary>
    Public Function readRadioData() As Boolean
        Dim inFile As System.IO.BinaryReader
        Dim tempFileheader(48) As Byte
        Dim error1 As Exception
        Dim i As Integer
        Dim s As String
        Dim retval As Boolean = False

        FileCancel = False

        If frmMain.cbCCmode.Checked Then
            OpenFileDialog2.Filter = "Repeater Data Files (*.ccf)|*.ccf"
            OpenFileDialog1.FilterIndex = 1
        Else
            OpenFileDialog2.Filter = "Repeater Data Files (*.rdf)|*.rdf"
            OpenFileDialog1.FilterIndex = 1
        End If

        If OpenFileDialog2.InitialDirectory = "" Then
            If SaveFileDialog2.InitialDirectory = "" Then
                SaveFileDialog2.InitialDirectory = Application.StartupPath
                OpenFileDialog2.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog2.InitialDirectory = SaveFileDialog2.InitialDirectory
            End If
        End If
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' Clears both remembered passwords as soon as a file is chosen, even if its header
            ' later fails the check.
            StoredPW = ""
            LastPW = ""
            ' Save full path of settings
            SaveFileDialog2.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            OpenFileDialog2.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            FileName = OpenFileDialog2.FileName

            inFile = New System.IO.BinaryReader(System.IO.File.Open(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read))
            ' This Try has no Catch for the header, so a file shorter than 48 bytes raises an
            ' error after the reader is disposed.
            Try
                For i = 0 To 47
                    tempFileheader(i) = inFile.ReadByte()
                Next
                ' Now clear out any garbage from Main.inbuffer
                For i = 0 To 1675
                    ' Past the end of the file, each missing data byte is stored as zero, so a
                    ' short file still yields 1676 bytes.
                    Try
                        inBuffer(i) = inFile.ReadByte()
                    Catch error1
                        inBuffer(i) = &H0
                    End Try
                Next i
            Finally
                If inFile IsNot Nothing Then
                    CType(inFile, IDisposable).Dispose()
                End If
            End Try
            s = ""
            For i = 0 To 4
                s = s & Chr(tempFileheader(i))
            Next i
            ' Only the first five header bytes are compared, so the trailing spaces written by
            ' saveRadioData do not matter.
            If s = "RRCP4" Then

                s = Chr(tempFileheader(29)) & Chr(tempFileheader(30)) & Chr(tempFileheader(31)) & Chr(tempFileheader(32))
                frmMain.lblFirmware.Text = s

                For i = 0 To 1675
                    If frmMain.cbCCmode.Checked Then
                        inBuf(i) = inBuffer(i)
                    Else
                        inBuf(i) = inBuffer(i)
                    End If
                Next i
                retval = True
            End If


        Else
            FileCancel = True
        End If
        readRadioData = retval
    End Function

End Module
