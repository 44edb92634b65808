Imports System.Diagnostics
Imports System.Threading
Imports SYRIREN

Public Class PrintTests
    ''' <summary>
    ''' Output folder for the PDF printer, under HOME; each test lists its files before printing so
    ''' that PdfText only picks up a file written afterwards.
    ''' </summary>
    Private Shared ReadOnly Printed As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ' File > Print sends the report to the PDF printer: the model, the serial number and each
    ' channel's own TX frequency are in it.
    <Fact>
    Public Sub PrintWritesTheReport()
        Using radio As New Radio("print")
            ' If the folder does not exist yet, an empty list is used, so any file that appears
            ' later counts as new.
            Dim before = If(Directory.Exists(Printed), Directory.GetFiles(Printed), New String() {})
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       ' The dialog handler clicks OK; Seen must then hold exactly one dialog, the
                       ' print dialog opened by Print.
                       Using d As New Dialogs(Dialogs.Click("OK"))
                           Main.Print.PerformClick()
                           Assert.Single(d.Seen)
                       End Using
                   End Sub)
            ' The PDF is read only after Ui.Run returns, outside the UI callback.
            Dim text = PdfText(before)
            Assert.Contains("DTX-NXDN-360-GBN9D-NXDN", text)
            Assert.Contains("0000012345", text)
            For ch = 1 To 8
                ' Each channel's block starts at its own heading, matched regardless of case; if a
                ' heading is missing, IndexOf gives -1 and Substring throws, failing the test.
                Dim block = text.Substring(text.IndexOf("Per Channel Values CH" & ch & ":", StringComparison.OrdinalIgnoreCase))
                ' Channels are expected 12.5 kHz apart: for ch=3 the value is 451 + 0.0125*2 =
                ' 451.025, written "451.025000". The block is cut after its first "Mhz" and its
                ' whitespace squeezed, because the layout output may split the phrase across
                ' spaces or lines.
                Assert.Contains("TX Frequency " & (451 + 0.0125 * (ch - 1)).ToString("0.000000") & " Mhz", Squeeze(block.Substring(0, block.IndexOf("Mhz") + 3)))
            Next
        End Using
    End Sub

    Private Shared Function Squeeze(text As String) As String
        ' Any run of spaces, tabs or line breaks becomes one space.
        Return System.Text.RegularExpressions.Regex.Replace(text, "\s+", " ")
    End Function

    ''' <summary>The text of the first PDF that the printer writes beside those there before.</summary>
    Private Shared Function PdfText(before As String()) As String
        Dim pdf As String = Nothing
        ' Polls for up to 150 × 200 ms, about 30 seconds.
        For i = 1 To 150
            pdf = If(Directory.Exists(Printed), Directory.GetFiles(Printed).Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then Exit For
            Thread.Sleep(200)
        Next
        Assert.NotNull(pdf)
        ' Waits one more second after the file appears, so it is not read while it may still be
        ' growing.
        Thread.Sleep(1000)
        ' The "-" argument sends pdftotext's output to standard output, and redirecting that
        ' requires UseShellExecute to be False.
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        ' The output is read to the end before waiting, so a full pipe cannot block the child
        ' process.
        p.WaitForExit()
        Return text
    End Function

    ' File > Print Preview lays out the same report, with a row for each of the power table's
    ' five frequencies, and shows it; File > Print after it still prints the report.
    <Fact>
    Public Sub PrintPreviewShowsTheReport()
        Using radio As New Radio("preview", image:=Sub(m)
                                                      For f = 0 To 4
                                                          ' Stores 450, 455, 460, 465 and 470 MHz as 4-byte
                                                          ' little-endian values at bytes 8260–8279; f=4 gives
                                                          ' 470000000, which the preview must show at the
                                                          ' start of a line.
                                                          BitConverter.GetBytes(450000000 + 5000000 * f).CopyTo(m, 8260 + 4 * f)
                                                      Next
                                                  End Sub)
            Dim before = If(Directory.Exists(Printed), Directory.GetFiles(Printed), New String() {})
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       ' Closes each dialog the preview opens, so PerformClick returns.
                       Using d As New Dialogs(Sub(f) f.Close())
                           Main.PrintPreview.PerformClick()
                           Assert.Single(d.Seen)
                       End Using
                       Assert.StartsWith("RALREDOR MODEL: DTX-NXDN-360-GBN9D-NXDN", PBox.Text)
                       Assert.Contains(vbLf & "470000000 ", PBox.Text)
                       ' Print runs again after the preview, to check the preview left the report
                       ' printable.
                       Using d As New Dialogs(Dialogs.Click("OK"))
                           Main.Print.PerformClick()
                       End Using
                   End Sub)
            Dim text = PdfText(before)
            Assert.Contains("DTX-NXDN-360-GBN9D-NXDN", text)
            Assert.Contains("0000012345", text)
        End Using
    End Sub
End Class
