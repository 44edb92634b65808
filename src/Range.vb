Module Range
    Const INTEGER_FIELD As Integer = 0
    Const DOUBLE_FIELD As Integer = 1
    Const FREQ_FIELD As Integer = 2
    Const PHONE_FIELD As Integer = 3
    Const TEXT_FIELD As Integer = 4
    ''' <summary>
    ''' The parsed type, range and minimum length are module-wide state. Each parse overwrites them,
    ''' so a comparison uses whatever Tag was parsed last.
    ''' </summary>
    Private thisFieldType As Integer
    Private thisMax As Double
    Private thisMin As Double
    Private thisMinDigits As Integer

    'Is used to compare the entered frequency with the radios allowed frequency spectrum.
    ' Must be passed object which is a field from the active form.
    ' Min and Max values are imported from the radio file
    Public Function FreqRangeCheck(ByRef field As Object, ByRef RadioData As types.t_Radio) As Boolean
        ' Limits come from the radio data on every call, not from the field Tag. Both bounds are
        ' inclusive. An out-of-range entry is left in the field for the user to correct.
        ' Non-numeric text is treated as out of range.
        Dim tmpOK As Boolean = True
        If field.Text = "" Then
            field.Text = "0"
        End If
        thisMax = Val(RadioData.ReadOnlys.RADFRQH)
        thisMin = Val(RadioData.ReadOnlys.RADFRQL)
        If Not IsNumeric(field.Text) OrElse CDbl(field.Text) > thisMax Or CDbl(field.Text) < thisMin Then
            field.ForeColor = Color.Red
            MsgBox("Frequency entered is outside the radio's specified range of " & thisMin & " to " & thisMax & " MHz", MsgBoxStyle.Exclamation, "Warning!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            tmpOK = False
        End If
        Return (tmpOK)
    End Function

    ' Function still needed for consistency in code windows (already dimmed and populated from ini file)
    ' Is used to compare what is entered into the field to allowed Min and Max values
    Public Function CompareMinMax(ByRef field As TextBox) As Boolean
        ' Min and max are parsed again here because the module-wide limits may belong to another
        ' field. Out-of-range text is cleared, so a second call sees an empty field, turns it into
        ' 0 and checks that instead.
        ParseFieldMinMax(field.Tag)
        If field.Text = "" Then
            field.Text = "0"
        End If
        If Not IsNumeric(field.Text) OrElse CDbl(field.Text) > thisMax Then
            field.ForeColor = Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()
        ElseIf CDbl(field.Text) < thisMin Then
            field.ForeColor = Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()
        Else
            CompareMinMax = True
        End If
    End Function

    ''' <summary>
    ''' Same rules as CompareMinMax, except that a bare line feed also counts as empty. Any
    ''' conversion error, such as non-numeric text, jumps to Err1 and returns False after a message
    ''' instead of throwing.
    ''' </summary>
    Public Function CompareMinMaxRTB(ByRef field As RichTextBox) As Boolean
        On Error GoTo Err1
        ParseFieldMinMax(field.Tag)
        If field.Text = "" Or field.Text = vbLf Then
            field.Text = "0"
            field.SelectionAlignment = HorizontalAlignment.Center
        End If
        Dim tmpOK As Boolean = True
        If CDbl(field.Text) > thisMax Then
            field.ForeColor = Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""
            tmpOK = False
            frmMain.Show()
        ElseIf CDbl(field.Text) < thisMin Then
            field.ForeColor = Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""
            tmpOK = False
            frmMain.Show()
        End If
        ' Returning here keeps the normal path from falling into the Err1 handler.
        Return (tmpOK)
Err1:
        MsgBox("Error in data." & field.Text, MsgBoxStyle.OkOnly, "Form System Error")
        Return (False)
    End Function
    ''' <summary>
    ''' Same parse as ParseFieldMinMax, but it returns the range as text such as "0 to 255" for
    ''' display. It still overwrites the module-wide limits and minimum length.
    ''' </summary>
    Public Function ParseFieldMinMax2(ByVal varstr As String) As String
        ' Parses the field Parameter range min and max from the incoming string
        Dim tmpparameter As String
        Dim tmpChar As String
        Dim indx As Integer
        Dim tmpfirst As Boolean
        tmpparameter = ""
        indx = 3
        tmpfirst = False
        Do
            tmpChar = Mid(varstr, indx, 1)
            If tmpChar = "|" Then
                If tmpfirst Then
                    thisMax = CDbl(tmpparameter)
                Else
                    thisMin = CDbl(tmpparameter)
                    thisMinDigits = Len(tmpparameter)
                End If
                tmpparameter = ""
                tmpfirst = True
            Else
                tmpparameter = tmpparameter + tmpChar
            End If
            indx = indx + 1
        Loop While Not tmpChar = ""
        Return (thisMin & " to " & thisMax)
    End Function
    ''' <summary>
    ''' The first two Tag characters are skipped, and each value after them ends with "|". The first
    ''' value becomes the min, and its length the min digit count; every later value becomes the
    ''' max. Example: characters 3 onward "0|255|" give min 0, max 255 and min digits 1. A value
    ''' with no trailing "|" is never stored, and a Tag with no "|" leaves the previous limits in
    ''' place.
    ''' </summary>
    Private Sub ParseFieldMinMax(ByVal varstr As String)
        ' Parses the field Parameter range min and max from the incoming string
        Dim tmpparameter As String
        Dim tmpChar As String
        Dim indx As Integer
        Dim tmpfirst As Boolean
        tmpparameter = ""
        indx = 3
        tmpfirst = False
        Do
            tmpChar = Mid(varstr, indx, 1)
            If tmpChar = "|" Then
                If tmpfirst Then
                    thisMax = CDbl(tmpparameter)
                Else
                    thisMin = CDbl(tmpparameter)
                    thisMinDigits = Len(tmpparameter)
                End If
                tmpparameter = ""
                tmpfirst = True
            Else
                tmpparameter = tmpparameter + tmpChar
            End If
            indx = indx + 1
        Loop While Not tmpChar = ""
    End Sub
    ''' <summary>
    ''' Only the first Tag character counts. A letter other than D, F, I, P or T leaves the previous
    ''' field type unchanged, and an empty Tag makes Asc throw.
    ''' </summary>
    Private Sub ParseFieldType(ByVal varstr As String)
        Dim TypeChar As Byte
        TypeChar = Asc(Left(varstr, 1))
        Select Case TypeChar
            Case Asc("D")
                thisFieldType = DOUBLE_FIELD
            Case Asc("F")
                thisFieldType = FREQ_FIELD
            Case Asc("I")
                thisFieldType = INTEGER_FIELD
            Case Asc("P")
                thisFieldType = PHONE_FIELD
            Case Asc("T")
                thisFieldType = TEXT_FIELD
        End Select
    End Sub

    '*******************************************************************************
    '******  Checks key (as it comes from the keyboard) for correct data type *****
    '******  **** CURRENTLY NOT USED ****                                     *****
    '*******************************************************************************
    Private Function goodKey(ByVal fieldType As Integer, ByVal tbyte As Byte) As Boolean
        Select Case fieldType
            Case INTEGER_FIELD
                If thisMin < 0 And tbyte = Asc("-") Then Return True
            Case DOUBLE_FIELD, FREQ_FIELD
                If tbyte = Asc(".") Then Return True
            Case PHONE_FIELD
                If tbyte = Asc("#") Or tbyte = Asc("*") Or tbyte = Asc(",") Then Return True
            Case TEXT_FIELD
                If tbyte >= 32 And tbyte <= 126 Then Return True
        End Select
        Return False
    End Function

    '*******************************************************************************
    '******  Checks data entry for correct range, min and max  *********************
    '*******************************************************************************
    Public Function RangeCheck(ByVal field As TextBox) As Boolean
        Dim tmpstring As String
        Dim tmpOK As Boolean = False
        ' An empty field returns False with no message and stays empty, unlike CompareMinMax,
        ' which turns empty text into 0.
        If field.Text = "" Then Exit Function
        tmpstring = field.Text      ' save incoming string
        ParseFieldMinMax(field.Tag) ' Get min, max for range
        ParseFieldType(field.Tag)   ' figure out what type of field
        tmpOK = CompareMinMax(field) ' compare field to min, max
        Return (tmpOK)
    End Function
End Module
