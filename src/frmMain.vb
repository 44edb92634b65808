' Declares the main form's shared state and its designer-managed controls. A winmm millisecond
' clock supports timing loops. String buffers, file names, checksum accumulators and a flash
' address are held as public fields, so any code with the form instance can read or change them
' between calls. Per-channel parameter controls follow one scheme: a numeric suffix ties each
' combo box or rich text box to its matching numbered table layout panel and channel label.
Option Explicit On
Option Strict On
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Defined for high level timing loops
    Private Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    ''' <summary>
    ''' timeGetTime returns a UInteger, and every UInteger value fits in a Long, so storing the
    ''' result here widens it without loss.
    ''' </summary>
    Public lngStartTime As Long
    ''' <summary>
    ''' Typed only as Array, so under Option Strict On each element needs an explicit conversion
    ''' before it can be used as a port name.
    ''' </summary>
    Private myPort As Array  ' COM Ports detected on system
    ''' <summary>
    ''' Each digit's zero-based position equals its value, so HEXstr.Chars(10) is "A" and
    ''' HEXstr.Chars(15) is "F".
    ''' </summary>
    Public Const HEXstr As String = "0123456789ABCDEF"

    Public RadioModel As Byte


    Public sData As String 'global data buffer
    Public buffer As String 'global buffer to write to terminal
    Public FileName As String 'For Open and Save routines
    Public Path As String
    ''' <summary>
    ''' A Double has a 53-bit mantissa, so it holds any 32-bit unsigned CRC value exactly, up to
    ''' 4294967295.
    ''' </summary>
    Public crc32Result As Double
    Public checksum As Double
    Public check_nonFF As Double
    Public PflashAddress As Integer
    Public SerialPort1_Write_Length As Integer
    Public LastRecord As Integer
    Public print_debug As Boolean
    Public r_uinteger As UInt32
    Public OutFilename As String



    Private fileNo As Short

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The trailing number on each control name matches the channel number of its tlpNXDNparms_CH
    ''' panel, here channel 6.
    ''' </summary>
    Friend WithEvents cmbSQType_6 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDestID_6 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_6 As System.Windows.Forms.ComboBox
    Friend WithEvents tlpNXDNparms_CH2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_2 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbSQType_2 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDestID_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_2 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbGenUnitID As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpNXDNparms_CH1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_1 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbSQType_1 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTX_RAN_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDestID_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTXCallType_1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This panel is declared with the unsuffixed labels, one for each parameter kind that the
    ''' numbered channel controls repeat.
    ''' </summary>
    Friend WithEvents tlpNXDNparms As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTXCallType As System.Windows.Forms.Label
    Friend WithEvents lblDestID As System.Windows.Forms.Label
    Friend WithEvents lblNXDNparmsCH As System.Windows.Forms.Label
    Friend WithEvents lblRX_RAN As System.Windows.Forms.Label
    Friend WithEvents lblRX_Group As System.Windows.Forms.Label
    Friend WithEvents lblSQType As System.Windows.Forms.Label
    Friend WithEvents lblTX_RAN As System.Windows.Forms.Label
    Friend WithEvents tlpNXDNparms_CH4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTX_Encrypt_4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNXDNparmsCH_4 As System.Windows.Forms.Label
    Friend WithEvents rtbRX_RAN_4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRX_Group_4 As System.Windows.Forms.RichTextBox

End Class
