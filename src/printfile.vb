' Builds a summary report and prints it through a PrintDocument. PrintDoc shows the main form's
' print dialog and sets the top and bottom margins. It stores the usable page height in rpp, then
' calls Load_P_Data to lay out each text item into the parallel arrays of P_Data (text, font,
' brush, x, y) before it calls Print. Print raises PrintPage, which walks those arrays from index
' 0 through AryLines2Print and splits them across pages by comparing each y coordinate with rpp.
' Load_P_Data must run before Print, because the page handler draws only what those arrays hold.
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Drawing.Printing

Module printfile

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on document_PrintPage attaches the handler. The
    ''' dialog's Document points at this same object, so margin changes made through the dialog
    ''' apply to it.
    ''' </summary>
    Dim WithEvents docToPrint As New Printing.PrintDocument 'this gets hooked to the PrintPage event later
    ''' <summary>
    ''' Holds the printable page height in the same hundredths-of-an-inch units as the paper size
    ''' and margins. PrintPage compares it against y coordinates; it is not a count of rows.
    ''' </summary>
    Public rpp As Integer ' rows per page
    ''' <summary>
    ''' Index of the last filled entry in the P_Data arrays, set by Load_P_Data and compared
    ''' inclusively by PrintPage.
    ''' </summary>
    Public AryLines2Print As Integer ' Number of Lines to print
    ''' <summary>
    ''' Nothing is laid out or printed unless the dialog returns OK, and a cancel leaves rpp and the
    ''' arrays as they were.
    ''' </summary>
    Sub PrintDoc()
        Dim a_dialog_result As DialogResult

        With frmMain.PrintDialog1
            .AllowSomePages = True
            .ShowHelp = True
            .Document = docToPrint 'docToPrint is of type Printing.PrintDocument
        End With

        a_dialog_result = frmMain.PrintDialog1.ShowDialog()

        If a_dialog_result = DialogResult.OK Then

            ' Set top and bottom margins to 10

            frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Top = 10
            ' Margins are in hundredths of an inch, so 10 is a tenth of an inch. They are set
            ' before the height is computed because PrintH subtracts them.
            frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Bottom = 10


            Dim srgH As Integer
            Dim srgV As Integer
            Dim sH As Integer
            Dim sV As Integer

            srgH = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Left
            srgV = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Right
            sH = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Top
            sV = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Bottom

            Dim PrintW As Integer
            Dim PrintH As Integer

            PrintW = frmMain.PrintDialog1.Document.DefaultPageSettings.PaperSize.Width - srgH - srgV
            ' For example, Letter paper is 1100 high, so with top and bottom margins of 10 PrintH
            ' is 1100 - 10 - 10 = 1080.
            PrintH = frmMain.PrintDialog1.Document.DefaultPageSettings.PaperSize.Height - sH - sV
            ' PrintH is already an Integer, so Int leaves it unchanged and rpp gets the height,
            ' such as 1080.
            rpp = Int(PrintH)
            ' The arrays must be filled first, because the PrintPage handler reads only them.
            Load_P_Data() 'pDATA intitial loaded with the printers Active Page 
            ' Print runs synchronously and raises PrintPage once per page until a handler leaves
            ' HasMorePages False.
            docToPrint.Print() 'calls PrintPage event of docToPrint for all the rows in the array

        End If


    End Sub
    ''' <summary>
    ''' Each array index is one string drawn at its own x and y. Entries that share a y form columns
    ''' on one printed row. printY starts at 30 and grows by 13 per line, or by 26 to leave a blank
    ''' line. For example, the title sits at y 30, Model at 43 and Serial Number at 56.
    ''' </summary>
    Sub Load_P_Data()
        Dim fSz As Int16 = 9

        ' Static fonts are created on the first call and reused on later calls, so fSz matters
        ' only that first time.
        Static fntU As New Font("Courier New", fSz, FontStyle.Underline)
        Static f2 As New Font("Courier New", fSz, FontStyle.Bold)
        Static f3 As New Font("Courier New", fSz, FontStyle.Regular)

        Dim printX As Int32
        Dim printY As Int32
        Dim Ndx As Int32
        Dim k As Int32

        printY = 30
        printX = 0
        Ndx = 0
        ' ReDim discards the previous contents, allows indices 0 through 200 and zeroes every P_y.
        ' The slot after the last entry therefore keeps y 0, which PrintPage reads as a
        ' look-ahead.
        ReDim P_Data.P_data(200)
        ReDim P_Data.P_font(200)
        ReDim P_Data.P_brush(200)
        ReDim P_Data.P_x(200)
        ReDim P_Data.P_y(200)

        P_Data.P_data(Ndx) = UCase(frmMain.gbSumRadioID.Text)
        P_Data.P_font(Ndx) = f2
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        ' Padding the label to 32 characters lines the values up in one column, because Courier
        ' New is monospaced. "Model" is 5 characters, so 27 spaces follow it.
        P_Data.P_data(Ndx) = "Model" + Space(32 - Len("Model"))
        P_Data.P_data(Ndx) = P_Data.P_data(Ndx) + Model
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1


        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "Serial Number" + Space(32 - Len("Serial Number"))
        P_Data.P_data(Ndx) = P_Data.P_data(Ndx) + frmMain.lblSN2.Text
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1


        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1


        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1


        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1


        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "Date Printed:" + Space(32 - Len("Date Printed:"))
        P_Data.P_data(Ndx) = P_Data.P_data(Ndx) + Today
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        ' The extra 13 leaves a blank line before the Frequencies heading. The date row is at y
        ' 121, so the heading lands at 147.
        printY = printY + 26
        k = k + 2


        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = UCase("Frequencies:")
        P_Data.P_font(Ndx) = f2
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        ' These three entries share printY and differ only in x (10, 150, 260), which makes one
        ' header row. printY advances only after the last of them.
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "Channel"
        P_Data.P_font(Ndx) = fntU
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "TX"
        P_Data.P_font(Ndx) = fntU
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 150
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "RX"
        P_Data.P_font(Ndx) = fntU
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 260
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 26
        k = k + 2

        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = UCase("Modem Settings:")
        P_Data.P_font(Ndx) = f2
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        ' printY is not advanced after this entry. Either the analog branch or the 26-unit gap
        ' that follows it moves down from this row.
        P_Data.P_x(Ndx) = 10

        ' The first two options add no rows here. Only the analog option adds five more entries,
        ' each 13 below the last.
        If frmMain.rbLowLatPro.Checked Or frmMain.rbStrProt.Checked Then

        ElseIf frmMain.rbAnalogProt.Checked Then

            printY = printY + 13
            k = k + 1

            Ndx = Ndx + 1
            P_Data.P_font(Ndx) = f3
            P_Data.P_brush(Ndx) = Brushes.Black
            P_Data.P_y(Ndx) = printY
            P_Data.P_x(Ndx) = 10
            printY = printY + 13
            k = k + 1


            Ndx = Ndx + 1
            P_Data.P_font(Ndx) = f3
            P_Data.P_brush(Ndx) = Brushes.Black
            P_Data.P_y(Ndx) = printY
            P_Data.P_x(Ndx) = 10
            printY = printY + 13
            k = k + 1


            Ndx = Ndx + 1
            P_Data.P_font(Ndx) = f3
            P_Data.P_brush(Ndx) = Brushes.Black
            P_Data.P_y(Ndx) = printY
            P_Data.P_x(Ndx) = 10
            printY = printY + 13
            k = k + 1


            Ndx = Ndx + 1
            P_Data.P_font(Ndx) = f3
            P_Data.P_brush(Ndx) = Brushes.Black
            P_Data.P_y(Ndx) = printY
            P_Data.P_x(Ndx) = 10
            printY = printY + 13
            k = k + 1


            Ndx = Ndx + 1
            P_Data.P_font(Ndx) = f3
            P_Data.P_brush(Ndx) = Brushes.Black
            P_Data.P_y(Ndx) = printY
            P_Data.P_x(Ndx) = 10


        End If

        ' This opens a blank-line gap before the next section. Without the analog rows the entry
        ' at y 225 is followed by this row at 251.
        Ndx = Ndx + 1
        printY = printY + 26
        k = k + 2

        P_Data.P_font(Ndx) = f2
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 26
        k = k + 2

        Ndx = Ndx + 1

        P_Data.P_data(Ndx) = "Per Channel Values: "
        P_Data.P_font(Ndx) = f2
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1

        ' Column headers sit at x 120 and 240. The values below them are drawn at 145 and 265,
        ' slightly to the right.
        P_Data.P_data(Ndx) = " Channel A"
        P_Data.P_font(Ndx) = fntU
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 120
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = " Channel B"
        P_Data.P_font(Ndx) = fntU
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 240
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "Deviation Analog"
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        Ndx = Ndx + 1
        ' Elements 0 and 1 of the current alignment data fill the A and B columns on the same row
        ' as their label.
        P_Data.P_data(Ndx) = types.currAlignmentData.DEVIATIONA(0)
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 145
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = types.currAlignmentData.DEVIATIONA(1)
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 265
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = "Balance"
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = types.currAlignmentData.MODBAL(0)
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 145
        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = types.currAlignmentData.MODBAL(1)
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 265
        printY = printY + 13
        k = k + 1

        Ndx = Ndx + 1
        P_Data.P_data(Ndx) = frmMain.rtbCOMNHIPWR.Text
        P_Data.P_font(Ndx) = f3
        P_Data.P_brush(Ndx) = Brushes.Black
        P_Data.P_y(Ndx) = printY
        P_Data.P_x(Ndx) = 10
        ' Ndx is the last written index, so the count is inclusive: 29 without the analog rows and
        ' 34 with them.
        AryLines2Print = Ndx

    End Sub

    ''' <summary>
    ''' pntRow and cntr are Static so they survive between PrintPage calls. A report that spans
    ''' pages resumes at the first row not yet drawn.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles docToPrint.PrintPage
        Static pntRow As Int32
        Static cntr As Int32

        'loop for every line
        Do While pntRow <= AryLines2Print
            'print out the lines
            If cntr > rpp Then 'a form feed may be required
                ' Rows past the first page are moved up by rpp and then down by 30. For example,
                ' with rpp 1080 a row at y 1093 prints at 1093 - 1080 + 30 = 43.
                e.Graphics.DrawString(P_Data.P_data(pntRow), P_Data.P_font(pntRow), P_Data.P_brush(pntRow), P_Data.P_x(pntRow), P_Data.P_y(pntRow) - rpp + 30)
                ' cntr keeps the current row's y, which stays above rpp, so later rows also take
                ' this shifted branch.
                cntr = P_Data.P_y(pntRow)
            Else
                e.Graphics.DrawString(P_Data.P_data(pntRow), P_Data.P_font(pntRow), P_Data.P_brush(pntRow), P_Data.P_x(pntRow), P_Data.P_y(pntRow))
                ' This looks ahead to the next row's y. For the last row, that slot is still 0
                ' from the ReDim, so the page ends with HasMorePages False.
                cntr = P_Data.P_y(pntRow + 1) 'point to the next row
                If cntr > rpp Then
                    ' The next PrintPage call starts at the following row. cntr is already above
                    ' rpp, so that row takes the shifted branch.
                    e.HasMorePages = True
                    pntRow = pntRow + 1
                    Exit Sub
                Else
                    e.HasMorePages = False
                End If
            End If
            pntRow = pntRow + 1
        Loop
        ' The row pointer is reset so the next print job starts again at index 0.
        pntRow = 0
    End Sub
End Module
