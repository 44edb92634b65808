' Fills three per-channel tables on the form from the current alignment data: modulation balance,
' the three deviation values, and the low-power level, each for eight channels. Every channel
' block first checks FreqCh(n, 0), the first column of that channel's row, to decide whether the
' channel is in use; used channels show the stored value, unused ones show 0. Balance and
' deviation boxes are also enabled or disabled to match, while power boxes keep their Enabled
' state. The routines only read currAlignmentData and FreqCh, so both must be filled before any of
' them is called, and nothing typed into the boxes is written back here.
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the MODBAL value for each of the eight channels, in the MODBAL text box numbered one
    ''' higher than the array index. Channel slots are independent, so a gap in FreqCh leaves only
    ''' that one box at 0 and disabled.
    ''' </summary>
    Public Sub LoadBalTable()
        ' Comparing with Nothing compares against the element type's default value, so a zero or
        ' empty first frequency entry counts as an unused channel here.
        If FreqCh(0, 0) <> Nothing Then
            ' The value is assigned straight to Text, which relies on implicit conversion to a
            ' string and shows it exactly as stored.
            rtbMODBALCh1.Text = currAlignmentData.MODBAL(0)
            ' Set after the text so the centering applies to the paragraph that now holds the
            ' value.
            rtbMODBALCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh1.Enabled = True
        Else
            ' The integer 0 is implicitly converted to the text "0", so an unused channel still
            ' shows a number rather than an empty box.
            rtbMODBALCh1.Text = 0
            rtbMODBALCh1.SelectionAlignment = HorizontalAlignment.Center
            ' Disabling the box keeps the user from editing a value for a channel that has no
            ' frequency.
            rtbMODBALCh1.Enabled = False
        End If

        ' Same pattern for the second channel: FreqCh row 1 gates MODBAL(1) into the Ch2 box.
        If FreqCh(1, 0) <> Nothing Then
            rtbMODBALCh2.Text = currAlignmentData.MODBAL(1)
            rtbMODBALCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh2.Enabled = True
        Else
            rtbMODBALCh2.Text = 0
            rtbMODBALCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh2.Enabled = False
        End If

        If FreqCh(2, 0) <> Nothing Then
            rtbMODBALCh3.Text = currAlignmentData.MODBAL(2)
            rtbMODBALCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh3.Enabled = True
        Else
            rtbMODBALCh3.Text = 0
            rtbMODBALCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh3.Enabled = False
        End If

        If FreqCh(3, 0) <> Nothing Then
            rtbMODBALCh4.Text = currAlignmentData.MODBAL(3)
            rtbMODBALCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh4.Enabled = True
        Else
            rtbMODBALCh4.Text = 0
            rtbMODBALCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh4.Enabled = False
        End If

        If FreqCh(4, 0) <> Nothing Then
            rtbMODBALCh5.Text = currAlignmentData.MODBAL(4)
            rtbMODBALCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh5.Enabled = True
        Else
            rtbMODBALCh5.Text = 0
            rtbMODBALCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh5.Enabled = False
        End If

        If FreqCh(5, 0) <> Nothing Then
            rtbMODBALCh6.Text = currAlignmentData.MODBAL(5)
            rtbMODBALCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh6.Enabled = True
        Else
            rtbMODBALCh6.Text = 0
            rtbMODBALCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh6.Enabled = False
        End If

        If FreqCh(6, 0) <> Nothing Then
            rtbMODBALCh7.Text = currAlignmentData.MODBAL(6)
            rtbMODBALCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh7.Enabled = True
        Else
            rtbMODBALCh7.Text = 0
            rtbMODBALCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh7.Enabled = False
        End If

        ' The last block uses index 7, so MODBAL and FreqCh need at least eight channel entries or
        ' this line raises an index error.
        If FreqCh(7, 0) <> Nothing Then
            rtbMODBALCh8.Text = currAlignmentData.MODBAL(7)
            rtbMODBALCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh8.Enabled = True
        Else
            rtbMODBALCh8.Text = 0
            rtbMODBALCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' For each of the eight channels, shows three deviation values, taken from DEVIATIONA,
    ''' DEVIATIONN and DEVIATIONS at the same index, in the A, N and S boxes for that channel. All
    ''' three boxes of a channel are enabled or disabled together, driven by one FreqCh check.
    ''' </summary>
    Public Sub LoadDevTable()
        ' Each deviation value passes through this Integer before display. A fractional stored
        ' value is rounded to the nearest whole number with ties going to the even one, so 2.5
        ' shows as 2 and 3.5 as 4. A value outside the Integer range raises an overflow error
        ' here.
        Dim num As Integer

        If FreqCh(0, 0) <> Nothing Then
            ' num is reused for the A, N and S values in turn; each value is copied to its box
            ' before the next read overwrites it.
            num = currAlignmentData.DEVIATIONA(0)
            rtbDevACh1.Text = num
            rtbDevACh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh1.Enabled = True

            num = currAlignmentData.DEVIATIONN(0)
            rtbDevNCh1.Text = num
            rtbDevNCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh1.Enabled = True

            num = currAlignmentData.DEVIATIONS(0)
            rtbDevSCh1.Text = num
            rtbDevSCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh1.Enabled = True
        Else
            ' An unused channel gets 0 in all three boxes and all three disabled, mirroring the
            ' enabled branch box for box.
            rtbDevACh1.Text = 0
            rtbDevACh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh1.Enabled = False

            rtbDevNCh1.Text = 0
            rtbDevNCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh1.Enabled = False

            rtbDevSCh1.Text = 0
            rtbDevSCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh1.Enabled = False
        End If

        ' Second channel: index 1 of each deviation array fills the Ch2 boxes.
        If FreqCh(1, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(1)
            rtbDevACh2.Text = num
            rtbDevACh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh2.Enabled = True

            num = currAlignmentData.DEVIATIONN(1)
            rtbDevNCh2.Text = num
            rtbDevNCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh2.Enabled = True

            num = currAlignmentData.DEVIATIONS(1)
            rtbDevSCh2.Text = num
            rtbDevSCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh2.Enabled = True
        Else
            rtbDevACh2.Text = 0
            rtbDevACh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh2.Enabled = False

            rtbDevNCh2.Text = 0
            rtbDevNCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh2.Enabled = False

            rtbDevSCh2.Text = 0
            rtbDevSCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh2.Enabled = False
        End If

        If FreqCh(2, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(2)
            rtbDevACh3.Text = num
            rtbDevACh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh3.Enabled = True

            num = currAlignmentData.DEVIATIONN(2)
            rtbDevNCh3.Text = num
            rtbDevNCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh3.Enabled = True

            num = currAlignmentData.DEVIATIONS(2)
            rtbDevSCh3.Text = num
            rtbDevSCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh3.Enabled = True
        Else
            rtbDevACh3.Text = 0
            rtbDevACh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh3.Enabled = False

            rtbDevNCh3.Text = 0
            rtbDevNCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh3.Enabled = False

            rtbDevSCh3.Text = 0
            rtbDevSCh3.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh3.Enabled = False
        End If

        If FreqCh(3, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(3)
            rtbDevACh4.Text = num
            rtbDevACh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh4.Enabled = True

            num = currAlignmentData.DEVIATIONN(3)
            rtbDevNCh4.Text = num
            rtbDevNCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh4.Enabled = True

            num = currAlignmentData.DEVIATIONS(3)
            rtbDevSCh4.Text = num
            rtbDevSCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh4.Enabled = True
        Else
            rtbDevACh4.Text = 0
            rtbDevACh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh4.Enabled = False

            rtbDevNCh4.Text = 0
            rtbDevNCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh4.Enabled = False

            rtbDevSCh4.Text = 0
            rtbDevSCh4.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh4.Enabled = False
        End If

        If FreqCh(4, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(4)
            rtbDevACh5.Text = num
            rtbDevACh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh5.Enabled = True

            num = currAlignmentData.DEVIATIONN(4)
            rtbDevNCh5.Text = num
            rtbDevNCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh5.Enabled = True

            num = currAlignmentData.DEVIATIONS(4)
            rtbDevSCh5.Text = num
            rtbDevSCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh5.Enabled = True
        Else
            rtbDevACh5.Text = 0
            rtbDevACh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh5.Enabled = False

            rtbDevNCh5.Text = 0
            rtbDevNCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh5.Enabled = False

            rtbDevSCh5.Text = 0
            rtbDevSCh5.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh5.Enabled = False
        End If

        If FreqCh(5, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(5)
            rtbDevACh6.Text = num
            rtbDevACh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh6.Enabled = True

            num = currAlignmentData.DEVIATIONN(5)
            rtbDevNCh6.Text = num
            rtbDevNCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh6.Enabled = True

            num = currAlignmentData.DEVIATIONS(5)
            rtbDevSCh6.Text = num
            rtbDevSCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh6.Enabled = True
        Else
            rtbDevACh6.Text = 0
            rtbDevACh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh6.Enabled = False

            rtbDevNCh6.Text = 0
            rtbDevNCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh6.Enabled = False

            rtbDevSCh6.Text = 0
            rtbDevSCh6.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh6.Enabled = False
        End If

        If FreqCh(6, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(6)
            rtbDevACh7.Text = num
            rtbDevACh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh7.Enabled = True

            num = currAlignmentData.DEVIATIONN(6)
            rtbDevNCh7.Text = num
            rtbDevNCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh7.Enabled = True

            num = currAlignmentData.DEVIATIONS(6)
            rtbDevSCh7.Text = num
            rtbDevSCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh7.Enabled = True
        Else
            rtbDevACh7.Text = 0
            rtbDevACh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh7.Enabled = False

            rtbDevNCh7.Text = 0
            rtbDevNCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh7.Enabled = False

            rtbDevSCh7.Text = 0
            rtbDevSCh7.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh7.Enabled = False
        End If

        ' The final channel reads index 7 of all three deviation arrays, so each array must hold
        ' at least eight entries.
        If FreqCh(7, 0) <> Nothing Then
            num = currAlignmentData.DEVIATIONA(7)
            rtbDevACh8.Text = num
            rtbDevACh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh8.Enabled = True

            num = currAlignmentData.DEVIATIONN(7)
            rtbDevNCh8.Text = num
            rtbDevNCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh8.Enabled = True

            num = currAlignmentData.DEVIATIONS(7)
            rtbDevSCh8.Text = num
            rtbDevSCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh8.Enabled = True
        Else
            rtbDevACh8.Text = 0
            rtbDevACh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevACh8.Enabled = False

            rtbDevNCh8.Text = 0
            rtbDevNCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevNCh8.Enabled = False

            rtbDevSCh8.Text = 0
            rtbDevSCh8.SelectionAlignment = HorizontalAlignment.Center
            rtbDevSCh8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the low-power level for each of the eight channels. Each channel's value is stored as
    ''' two separate parts, PWRL(n, 0) and PWRL(n, 1), which are joined into one hex string,
    ''' converted to a number, and scaled down by 100 for display.
    ''' </summary>
    Public Sub LoadLowPowerTable()
        ' Declared as String, so the result of hex2num is held as text here and converted back to
        ' a number by the division below.
        Dim num As String

        If FreqCh(0, 0) <> Nothing Then
            ' The entry at column 1 is formatted first, so it forms the high-order digits and
            ' column 0 the low-order digits. For example, if the parts format as "01" and "F4",
            ' the joined string is "01F4"; read as hexadecimal that is 500, which the next step
            ' shows as 5. Swapping the two calls would reverse the byte order and show a wrong
            ' level.
            num = hex2num(formattedHex(currAlignmentData.PWRL(0, 1), 2) & formattedHex(currAlignmentData.PWRL(0, 0), 2))

            ' The / operator always gives a Double, so the text string is implicitly converted to
            ' a number first. The result is shown with up to two decimal places, e.g. 523 becomes
            ' 5.23, in the format of the current culture.
            rtbPWRLCh1.Text = num / 100
            rtbPWRLCh1.SelectionAlignment = HorizontalAlignment.Center
        Else
            ' Unlike the balance and deviation tables, unused power boxes only get 0 and
            ' centering; their Enabled state is left as it was.
            rtbPWRLCh1.Text = 0
            rtbPWRLCh1.SelectionAlignment = HorizontalAlignment.Center
        End If

        ' Second channel: PWRL row 1, high part first, fills the Ch2 power box.
        If FreqCh(1, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(1, 1), 2) & formattedHex(currAlignmentData.PWRL(1, 0), 2))

            rtbPWRLCh2.Text = num / 100
            rtbPWRLCh2.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh2.Text = 0
            rtbPWRLCh2.SelectionAlignment = HorizontalAlignment.Center
        End If

        If FreqCh(2, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(2, 1), 2) & formattedHex(currAlignmentData.PWRL(2, 0), 2))

            rtbPWRLCh3.Text = num / 100
            rtbPWRLCh3.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh3.Text = 0
            rtbPWRLCh3.SelectionAlignment = HorizontalAlignment.Center
        End If

        If FreqCh(3, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(3, 1), 2) & formattedHex(currAlignmentData.PWRL(3, 0), 2))

            rtbPWRLCh4.Text = num / 100
            rtbPWRLCh4.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh4.Text = 0
            rtbPWRLCh4.SelectionAlignment = HorizontalAlignment.Center
        End If

        If FreqCh(4, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(4, 1), 2) & formattedHex(currAlignmentData.PWRL(4, 0), 2))

            rtbPWRLCh5.Text = num / 100
            rtbPWRLCh5.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh5.Text = 0
            rtbPWRLCh5.SelectionAlignment = HorizontalAlignment.Center
        End If

        If FreqCh(5, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(5, 1), 2) & formattedHex(currAlignmentData.PWRL(5, 0), 2))

            rtbPWRLCh6.Text = num / 100
            rtbPWRLCh6.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh6.Text = 0
            rtbPWRLCh6.SelectionAlignment = HorizontalAlignment.Center
        End If

        If FreqCh(6, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(6, 1), 2) & formattedHex(currAlignmentData.PWRL(6, 0), 2))

            rtbPWRLCh7.Text = num / 100
            rtbPWRLCh7.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh7.Text = 0
            rtbPWRLCh7.SelectionAlignment = HorizontalAlignment.Center
        End If

        ' The last channel reads PWRL row 7, so PWRL needs at least eight rows with at least two
        ' columns each.
        If FreqCh(7, 0) <> Nothing Then
            num = hex2num(formattedHex(currAlignmentData.PWRL(7, 1), 2) & formattedHex(currAlignmentData.PWRL(7, 0), 2))

            ' Same scaling by 100 as the other channels, so all eight boxes show values in the
            ' same units.
            rtbPWRLCh8.Text = num / 100
            rtbPWRLCh8.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbPWRLCh8.Text = 0
            rtbPWRLCh8.SelectionAlignment = HorizontalAlignment.Center
        End If

    End Sub

End Class
