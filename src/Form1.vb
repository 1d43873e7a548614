''' <summary>
''' Keeps track of which of eight line-in buttons was clicked last by storing that button's
''' zero-based index in LineInR. Each click handler writes a fixed value, and the last click wins.
''' Loading the form switches its cursor to the app-starting style.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' In VB, a bound of 8 gives nine elements, indexed 0 to 8.
    ''' </summary>
    Dim LineINAll(8) As Button
    Dim i As Integer
    Dim a As System.Windows.Forms.Cursor
    Dim r As Rectangle
    Dim g As Graphics
    ''' <summary>
    ''' Holds 0 until a handler runs, because that is the Integer default. LineIN1 then stores 0,
    ''' LineIN3 stores 2, and so on.
    ''' </summary>
    Dim LineInR As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The AppStarting cursor shows the arrow with a busy indicator while it is over the form.
        Me.Cursor = Cursors.AppStarting
    End Sub

    Private Sub LineIN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 0
    End Sub

    Private Sub LineIN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 1
    End Sub

    Private Sub LineIN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 2
    End Sub

    Private Sub LineIN4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 3
    End Sub

    Private Sub LineIN5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 4
    End Sub

    Private Sub LineIN6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 5
    End Sub

    Private Sub LineIN7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 6
    End Sub

    ''' <summary>
    ''' LineIN8 maps to 7, the highest value any handler stores.
    ''' </summary>
    Private Sub LineIN8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LineInR = 7
    End Sub
End Class
