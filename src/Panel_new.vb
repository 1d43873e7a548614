' Designer-generated half of a Windows Forms panel: it declares the form's state fields, builds
' the controls through InitializeComponent in the constructor, and releases the component
' container on disposal. The fields are class-level, so every method of the partial class shares
' the same flags and arrays.
Imports Microsoft.VisualBasic
Imports AxMSWinsockLib


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_new
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public LEDon As Boolean
    ''' <summary>
    ''' The number in parentheses is the upper index, so DesPress(16) holds 17 flags, indices 0
    ''' through 16; ALLPress is a single Boolean.
    ''' </summary>
    Public DesPress(16), ALLPress As Boolean
    Public ALLon As Boolean
    Public SAVEPress As Boolean
    Public SAVEon As Boolean
    Public LOCKPress As Boolean
    Public LOCKon As Boolean
    Public PREVPress As Boolean, PREVon As Boolean
    Private dest_source As String, PreviewOK As Boolean
    Public OFFPress, OFFon As Boolean
    Private OFFOK As Boolean
    Public EDIDPress, EDIDon As Boolean
    Private mouse_offset As Point
    Private PowerStaus As String
    Private CurrentLEDnumber(16), BeforeALL_CurrentLEDnumber(16) As String
    ''' <summary>
    ''' An upper bound of 81 gives 82 points, indices 0 to 81.
    ''' </summary>
    Private LocationData(81) As Point
    Private MachineType As String
    Private DestnationNumber, LightSourceNumber, Pollingshow As Integer
    Private TxR(16), RxR(16) As String 'Port Status Data
    Private i, j, K, L As Integer

    Private output1_value, output2_value As Integer
    Private output_str_value As String
    Private output_channel As String

    Private TimeOutdelaytime As Integer
    Private VolumeChannel_8804 As Integer

    Private Set5688EDID_CH As String
    Private Response5688EDID_CH As String
    Private ResponseEDIDset As Boolean
    Private LocationData_5688(81) As Point
    Private EDID_DEST1_SOURCE2 As Integer
    Private DestnationNumber_56XX, LightSourceNumber_56XX As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the components throws.
        Try
            ' When disposing is False, managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
