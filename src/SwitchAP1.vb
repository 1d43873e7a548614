' Declares a Windows Forms window built around a grid of sixty-four buttons, i1o1 to i8o8,
' together with the form-level state that its event code shares. Two transports are declared: the
' SerialPort1 serial port and the WskClient Winsock control. Menus, tool strips, image lists and
' timers are declared WithEvents, so their events can reach handlers through Handles clauses.
' Public arrays and flags hold drawing coordinates, label references and press states where other
' code can reach them, while Dim fields stay private to the class.
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports AxMSWinsockLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SwitchAP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor's only step is InitializeComponent; the form adds no construction logic of
    ''' its own beyond the field initializers below.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True), because
        ' during finalization other managed objects must not be touched. The Nothing check covers
        ' a form for which no component container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, so the window handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to these controls; assigning a different
    ''' control to one of these fields moves the attached handlers to the new instance.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents OutImageGreen As System.Windows.Forms.ImageList
    Friend WithEvents OutImageRed As System.Windows.Forms.ImageList
    Friend WithEvents InImageGreen As System.Windows.Forms.ImageList
    Friend WithEvents InImageRed As System.Windows.Forms.ImageList
    Friend WithEvents OutImage As System.Windows.Forms.ImageList
    Friend WithEvents INImage As System.Windows.Forms.ImageList
    Friend WithEvents ToolB As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' SerialPort raises DataReceived and ErrorReceived on a thread-pool thread, not the form's
    ''' thread, so a handler that touches controls has to marshal back with Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuT As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSwitchMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMSelectMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM1Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM2Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM3Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM4Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMSetMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KBLMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KBCMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolR As System.Windows.Forms.ToolStrip
    Friend WithEvents PowerButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultiSWButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolRLog As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolR7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents KBC As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Sixty-four grid buttons, declared in groups of eight that share the o number, running from
    ''' o8 down to o1.
    ''' </summary>
    Friend WithEvents i8o8 As System.Windows.Forms.Button
    Friend WithEvents i7o8 As System.Windows.Forms.Button
    Friend WithEvents i6o8 As System.Windows.Forms.Button
    Friend WithEvents i5o8 As System.Windows.Forms.Button
    Friend WithEvents i4o8 As System.Windows.Forms.Button
    Friend WithEvents i3o8 As System.Windows.Forms.Button
    Friend WithEvents i2o8 As System.Windows.Forms.Button
    Friend WithEvents i1o8 As System.Windows.Forms.Button
    Friend WithEvents i8o7 As System.Windows.Forms.Button
    Friend WithEvents i7o7 As System.Windows.Forms.Button
    Friend WithEvents i6o7 As System.Windows.Forms.Button
    Friend WithEvents i5o7 As System.Windows.Forms.Button
    Friend WithEvents i4o7 As System.Windows.Forms.Button
    Friend WithEvents i3o7 As System.Windows.Forms.Button
    Friend WithEvents i2o7 As System.Windows.Forms.Button
    Friend WithEvents i1o7 As System.Windows.Forms.Button
    Friend WithEvents i8o6 As System.Windows.Forms.Button
    Friend WithEvents i7o6 As System.Windows.Forms.Button
    Friend WithEvents i6o6 As System.Windows.Forms.Button
    Friend WithEvents i5o6 As System.Windows.Forms.Button
    Friend WithEvents i4o6 As System.Windows.Forms.Button
    Friend WithEvents i3o6 As System.Windows.Forms.Button
    Friend WithEvents i2o6 As System.Windows.Forms.Button
    Friend WithEvents i1o6 As System.Windows.Forms.Button
    Friend WithEvents i8o5 As System.Windows.Forms.Button
    Friend WithEvents i7o5 As System.Windows.Forms.Button
    Friend WithEvents i6o5 As System.Windows.Forms.Button
    Friend WithEvents i5o5 As System.Windows.Forms.Button
    Friend WithEvents i4o5 As System.Windows.Forms.Button
    Friend WithEvents i3o5 As System.Windows.Forms.Button
    Friend WithEvents i2o5 As System.Windows.Forms.Button
    Friend WithEvents i1o5 As System.Windows.Forms.Button
    Friend WithEvents i8o4 As System.Windows.Forms.Button
    Friend WithEvents i7o4 As System.Windows.Forms.Button
    Friend WithEvents i6o4 As System.Windows.Forms.Button
    Friend WithEvents i5o4 As System.Windows.Forms.Button
    Friend WithEvents i4o4 As System.Windows.Forms.Button
    Friend WithEvents i3o4 As System.Windows.Forms.Button
    Friend WithEvents i2o4 As System.Windows.Forms.Button
    Friend WithEvents i1o4 As System.Windows.Forms.Button
    Friend WithEvents i8o3 As System.Windows.Forms.Button
    Friend WithEvents i7o3 As System.Windows.Forms.Button
    Friend WithEvents i6o3 As System.Windows.Forms.Button
    Friend WithEvents i5o3 As System.Windows.Forms.Button
    Friend WithEvents i4o3 As System.Windows.Forms.Button
    Friend WithEvents i3o3 As System.Windows.Forms.Button
    Friend WithEvents i2o3 As System.Windows.Forms.Button
    Friend WithEvents i1o3 As System.Windows.Forms.Button
    Friend WithEvents i8o2 As System.Windows.Forms.Button
    Friend WithEvents i7o2 As System.Windows.Forms.Button
    Friend WithEvents i6o2 As System.Windows.Forms.Button
    Friend WithEvents i5o2 As System.Windows.Forms.Button
    Friend WithEvents i4o2 As System.Windows.Forms.Button
    Friend WithEvents i3o2 As System.Windows.Forms.Button
    Friend WithEvents i2o2 As System.Windows.Forms.Button
    Friend WithEvents i1o2 As System.Windows.Forms.Button
    Friend WithEvents i8o1 As System.Windows.Forms.Button
    Friend WithEvents i7o1 As System.Windows.Forms.Button
    Friend WithEvents i6o1 As System.Windows.Forms.Button
    Friend WithEvents i5o1 As System.Windows.Forms.Button
    Friend WithEvents i4o1 As System.Windows.Forms.Button
    Friend WithEvents i3o1 As System.Windows.Forms.Button
    Friend WithEvents i2o1 As System.Windows.Forms.Button
    Friend WithEvents i1o1 As System.Windows.Forms.Button
    Friend WithEvents KBL As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KBLr As System.Windows.Forms.GroupBox
    Friend WithEvents OffButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PREVButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SAVEButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmrSBPD As System.Windows.Forms.Timer
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents KeyAs16x16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyAs8804ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' An ActiveX Winsock control wrapped through AxHost; unlike SerialPort1, its events are raised
    ''' on the form's own thread.
    ''' </summary>
    Friend WithEvents WskClient As AxMSWinsockLib.AxWinsock
    Friend WithEvents EthernetSettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EthernetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LRNButton As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' A Dim at class level declares a Private field, so these are reachable only from SwitchAP1's
    ''' own partial parts, unlike the Public fields further down.
    ''' </summary>
    Dim Poweri1 As String
    Dim Locki As String
    ''' <summary>
    ''' Both Graphics fields start as Nothing and are never assigned in this part.
    ''' </summary>
    Dim g As Graphics
    Dim g2 As Graphics
    ''' <summary>
    ''' Three pens, each 3 pixels wide. Field initializers run before the constructor body, so these
    ''' pens exist before InitializeComponent runs.
    ''' </summary>
    Dim PenOrchid As New Pen(Color.Orchid, 3)
    Dim PenRed As New Pen(Color.Red, 3)
    Dim Penblue As New Pen(Color.Blue, 3)

    ''' <summary>
    ''' An upper bound of 8 gives nine elements, indexes 0 through 8. For example, outr1(8) is
    ''' valid, so channels counted from 1 to 8 need no offset, and index 0 is also available.
    ''' </summary>
    Public outr1(8) As Integer
    Public outr2(8) As Integer
    Dim x1 As Integer  ' draw button 1 point X
    Dim y1 As Integer  ' draw button 1 point Y
    Dim xx As Integer  ' draw button 2 point X
    Dim yy As Integer  ' draw button 2 point Y
    ''' <summary>
    ''' These arrays use the same 0-to-8 range as outr1; the existing comments pair a start y with
    ''' an end y kept at the same index.
    ''' </summary>
    Public LineInY(8) As Integer ' paint Line in y axis(start)
    Public LineOutY(8) As Integer  ' paint Line in y axis(end)
    Dim InOutStX As Integer  ' Input and Output line start x axis
    Dim InOutStY As Integer  ' Input and Output line start y axis
    Dim InOutEndX As Integer  ' Input and Output line end x axis
    Dim InOutEndY As Integer  ' Input and Output line end y axis
    Dim LineR As Integer   ' paint Line restored 
    Public LineInR As Integer   ' IN paint Line restored
    Public LineOutR As Integer   ' OUT paint Line restored
    Public LineOutDel As Integer  ' Switch Input Cancel button nammber
    ''' <summary>
    ''' These are arrays of nine Label references; each element is Nothing until code stores a label
    ''' in it.
    ''' </summary>
    Public LineINAlls(8) As Label
    Public LineOutAlls(8) As Label
    ''' <summary>
    ''' Each array holds nine strings, and every element starts as Nothing rather than an empty
    ''' string.
    ''' </summary>
    Dim TxR(8) As String
    Dim RxR(8) As String
    Dim FileR As String
    Dim FileFindST As String
    Dim FileFindR As String
    Dim FirstIn As Boolean
    Dim FirstShow As Boolean
    Dim IsDeletbutton As Boolean
    Public CrossSerialCheck As Boolean
    Dim Call_SBASKSTA As Boolean
    ''' <summary>
    ''' Because these counters live on the form instead of inside a method, any two methods that use
    ''' the same one share and overwrite its value.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim K As Integer
    Dim L As Integer
    Public LineDbClick As Integer
    Dim Cmout As Integer
    Dim com As String
    Dim com1 As String
    Dim com2 As String
    Dim CXX As String
    ''' <summary>
    ''' Creating a new Bitmap from the resource image gives the form its own copy at construction,
    ''' independent of the image object that My.Resources returns.
    ''' </summary>
    Dim bmp As New Bitmap(My.Resources.in1)
    Public InImageX(8) As Integer
    Public InTextX(8) As Integer
    Public OutImageX(8) As Integer
    Public OutTextX(8) As Integer
    ''' <summary>
    ''' Bounds of 8 and 8 give 9 × 9 = 81 Button slots. The 64 pairs with both indexes from 1 to 8
    ''' match the number of grid buttons, which leaves row 0 and column 0 spare. All slots start as
    ''' Nothing.
    ''' </summary>
    Public COut(8, 8) As Button
    Dim RunCommand As Boolean
    Dim TimeOutdelaytime As Integer
    Dim MachineType As String
    Dim PowerStaus As String
    Dim FirstSwitchPower As Boolean
    Dim Statusi As String
    ''' <summary>
    ''' Each feature has a Press flag and an on flag (ALL, SAVE, LOCK, PREV, OFF); all of them are
    ''' Boolean and start as False.
    ''' </summary>
    Public ALLPress As Boolean
    Public ALLon As Boolean
    Public SAVEPress As Boolean
    Public SAVEon As Boolean
    Public LOCKPress As Boolean
    Public LOCKon As Boolean
    Public PREVPress As Boolean
    Public PREVon As Boolean
    Public dest_source As String
    Public PreviewOK As Boolean
    Public OFFPress As Boolean
    Public OFFon As Boolean
    Public OFFOK As Boolean
    ''' <summary>
    ''' This starts at 0, which is also a valid index into the 0-to-8 arrays above.
    ''' </summary>
    Public DestnationNumber As Integer

    ''' <summary>
    ''' There are four record-type strings, one for each COM menu item from COM1 to COM4; each
    ''' starts as Nothing until code assigns it.
    ''' </summary>
    Public COM1_Record_Type As String
    Public COM2_Record_Type As String
    Public COM3_Record_Type As String
    Public COM4_Record_Type As String
    
    ''' <summary>
    ''' Starts as Nothing; code that compares it before any assignment sees Nothing, not a port
    ''' name.
    ''' </summary>
    Public SetComType As String
End Class
