''' <summary>
''' Holds program-wide state as public module fields that any code in the project reads and writes
''' directly; nothing here initializes them, so each starts at its type's default value.
''' </summary>
Module Module1
    Public Poweri As String
    Public MultiSWi As String
    Public LL As String
    Public Finalimage As Integer
    ''' <summary>
    ''' Declared without a size, so this stays Nothing until other code assigns an array to it.
    ''' </summary>
    Public InByte() As Byte
    Public InBytereturnValue As Integer
    Public Panel_LED_Checked As Boolean
    Public Update_device_status_Checked As Boolean
    Public ReconnectRequest As Boolean
    Public Check_Link As Boolean
    Public WatchdogTimeoutTimes As Integer
    Public Runningcommand As Boolean
    Public DeviceName As String
    ''' <summary>
    ''' The upper bound 8 gives nine elements, indices 0 through 8, and prevtemp below has the same
    ''' size.
    ''' </summary>
    Public prev(8) As Integer
    Public prevtemp(8) As Integer
    Public RunByInternet As Boolean
    Public HDBaseT_Press As Boolean
    Public AUX_Press As Boolean
    Public ARC_Press As Boolean
    Public LRN_Press As Boolean
End Module
