' Holds the main form's public state for flashing, then builds and tears down the form: the
' constructor creates the designer controls, and Dispose releases them before base cleanup.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public crc32Table(256) As Double
    Public Start_of_App As Integer = &H404000
    Public u32wantedcrc As String = "00000001"
    ''' <summary>
    ''' A bound of 16777216 gives 16777217 bytes, because VB array bounds are inclusive.
    ''' </summary>
    Public Srec_image(16777216) As Byte
    Public gf As UInt32 = &HDB710641UI
    Public DoFlash As Boolean = True
    Public debugBoot As Boolean = False
    Public BootInProcess As Boolean = False
    Public RadioPresent As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal runs even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
