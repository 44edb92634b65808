Module TuningComm
    ''' <summary>
    ''' Pads on the left with the leading characters of Style, or keeps only the rightmost
    ''' Len(Style) hex digits. Examples: 17 with "0000" gives "0011", and &amp;H12345 with "00"
    ''' gives "45".
    ''' </summary>
    Public Function HexFormat(ByVal RawValue As Integer, ByVal Style As String) As String
        'Formats the Hex into Style, adjusting contents and length of ComTestByte.
        'Format string, for example "00:" produces formatting with 00 and cc$ = "11" becomes "11:"
        Dim tmp As String

        tmp = Hex(RawValue)
        If Len(tmp) < Len(Style) Then
            HexFormat = Left(Style, Len(Style) - Len(tmp)) & tmp
        Else
            HexFormat = Right(tmp, Len(Style))
        End If
    End Function
    ''' <summary>
    ''' Pads with zeros to at least length digits and never truncates: 10 gives "0A".
    ''' </summary>
    Public Function formattedHex(ByVal dataIn As Byte, Optional ByVal length As Byte = 2) As String
        'Returns a properly formatted, correct length hex string.  Used in command. 
        formattedHex = Hex(dataIn)
        Do Until Len(formattedHex) >= length
            formattedHex = "0" & formattedHex
        Loop
    End Function
    ''' <summary>
    ''' Longer values are not cut, so 300 with length 2 gives "12C", and a negative value gives
    ''' eight hex digits.
    ''' </summary>
    Public Function formattedHexint(ByVal dataIn As Integer, Optional ByVal length As Byte = 2) As String
        'Returns a properly formatted, correct length hex string.  Used in command. 
        formattedHexint = Hex(dataIn)
        Do Until Len(formattedHexint) >= length
            formattedHexint = "0" & formattedHexint
        Loop
    End Function
    Public Function formattedString(ByVal dataIn As String, ByVal length As Byte) As String
        'Returns a properly formatted, correct length hex string.  Used in command. 
        formattedString = dataIn
        Do Until Len(formattedString) >= length
            formattedString = "0" & formattedString
        Loop
    End Function
    ''' <summary>
    ''' Pads on the right instead: "12" with length 4 gives "1200".
    ''' </summary>
    Public Function formattedString2(ByVal dataIn As String, ByVal length As Byte) As String
        'Returns a properly formatted, correct length hex string.  Used in command. 
        formattedString2 = dataIn
        Do Until Len(formattedString2) >= length 'Changed to be USED BY NXDN for CCH
            formattedString2 = formattedString2 & "0"
        Loop
    End Function
    ''' <summary>
    ''' Only uppercase hex digits pass the check, and any other character returns 0. Parsing is
    ''' 32-bit signed, so "FFFFFFFF" gives -1, and longer input fails and leaves 0 under On Error
    ''' Resume Next.
    ''' </summary>
    Public Function hex2num(ByVal hexn As String) As Integer
        Dim index As Short
        Dim tmp$
        On Error Resume Next
        If hexn = "" Then
            hex2num = 0
        Else
            For index = 1 To Len(hexn)
                tmp = Mid(hexn, index, 1)
                If InStr("0123456789ABCDEF", Mid(hexn, index, 1)) = 0 Then
                    hex2num = 0
                    Exit Function
                End If
            Next index
            hex2num = Integer.Parse(hexn, System.Globalization.NumberStyles.HexNumber)
        End If
    End Function
    ''' <summary>
    ''' There is no character check here, and any parse error leaves 0. The result is still limited
    ''' to the 32-bit signed range.
    ''' </summary>
    Public Function hex2numDbl(ByVal hexn As String) As Double
        On Error Resume Next
        If hexn = "" Then
            hex2numDbl = 0
            Exit Function
        End If
        hex2numDbl = Integer.Parse(hexn, System.Globalization.NumberStyles.HexNumber)
    End Function
End Module
