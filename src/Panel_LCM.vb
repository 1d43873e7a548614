' Declares the state of a form: an image list, five timers, two picture boxes, and many flags,
' arrays and counters. The constructor builds the controls through InitializeComponent. Dispose
' releases the component container before the base form. All fields are instance-level, so every
' handler on the same form instance reads and writes the same state.
Imports AxMSWinsockLib
Imports System.Net.Sockets
Imports System.Windows.Forms.Application
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_LCM
    Inherits System.Windows.Forms.Form

    'Windows 窗體設計工具必要
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents b5688_ImageLED As System.Windows.Forms.ImageList
    Friend WithEvents b5688_tmrLED As System.Windows.Forms.Timer
    Friend WithEvents b5688_trmEDID As System.Windows.Forms.Timer
    Friend WithEvents b5688_trmOFF As System.Windows.Forms.Timer
    Friend WithEvents b5688_trmAll_Save As System.Windows.Forms.Timer
    Friend WithEvents b5688_trmPREV As System.Windows.Forms.Timer
    Friend WithEvents PicStatus_5688 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdBackPic_5688 As System.Windows.Forms.PictureBox

    Public LEDon As Boolean
    ''' <summary>
    ''' In Visual Basic the number in parentheses is the upper index, so DesPress(16) holds 17
    ''' flags, indices 0 through 16. The same holds for every other array declared with (16) here.
    ''' </summary>
    Public DesPress(16) As Boolean
    Public EDID_Learning_S_Press(16) As Boolean
    Public EDID_Learning_D_Presss As String
    Public ALLPress As Boolean
    Public ALLon As Boolean
    Public SAVEPress As Boolean
    Public SAVEon As Boolean
    Public LOCKPress As Boolean
    Public LOCKon As Boolean
    Public LOCK_Return As Boolean
    Public PREVPress As Boolean
    Public PREVon As Boolean
    Private dest_source As String
    Private PreviewOK As Boolean
    Public OFFPress As Boolean
    Public OFFon As Boolean
    Private OFFOK As Boolean
    Public EDIDPress As Boolean
    Public EDIDon As Boolean
    Private mouse_offset As System.Drawing.Point
    Private PowerStaus As String
    Private CurrentLEDnumber(16) As String
    Private BeforeALL_CurrentLEDnumber(16) As String
    ''' <summary>
    ''' LocationData(81) holds 82 points, indices 0 through 81, and LocationData_5688 has the same
    ''' size.
    ''' </summary>
    Private LocationData(81) As System.Drawing.Point
    Private MachineType As String
    Private DestnationNumber As Integer
    Private LightSourceNumber As Integer
    Private Pollingshow As Integer
    Private TxR(16) As String
    Private RxR(16) As String
    ''' <summary>
    ''' i, j, K and L are fields, so any methods that use them share these values instead of each
    ''' getting its own.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim K As Integer
    Dim L As Integer
    Private output1_value As Integer
    Private output2_value As Integer
    Private output_str_value As String
    Private output_channel As String
    Private TimeOutdelaytime As Integer
    Private VolumeChannel_8804 As Integer
    Private Set5688EDID_CH As String
    Private Response5688EDID_CH As String
    Private ResponseEDIDset As Boolean
    Private LocationData_5688(81) As System.Drawing.Point
    Private EDID_DEST1_SOURCE2 As Integer
    Private DestnationNumber_56XX As Integer
    Private LightSourceNumber_56XX As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
