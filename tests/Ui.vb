Imports System.IO
Imports System.Threading

''' <summary>
''' Runs a test's steps the way the program runs them: on a thread of their own, so the default
''' form instances (My.Forms) start new, in a folder holding the COMset.sw the main window reads.
''' </summary>
Friend Module Ui
    Friend Const Settings As String = "COMport=1,Matrix=8x8,BaudRate=9600,DataBits=8,Parity=None,StopBits=1,Handshake=None,"

    Friend Sub Run(ByVal comset As String, ByVal steps As Action)
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "COMset.sw"), comset)
        File.WriteAllText(Path.Combine(folder, "COMsetNew.sw"), Settings)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim before As String = Environment.CurrentDirectory
                                Environment.CurrentDirectory = folder
                                Try
                                    steps()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    Environment.CurrentDirectory = before
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The main window as the program makes it: the default instance, shown.</summary>
    Friend Function MainWindow() As SwitchAP.SwitchAP1
        Dim main As SwitchAP.SwitchAP1 = SwitchAP.My.MyProject.Forms.SwitchAP1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Lets queued messages run for a while, as the program's own waits do.</summary>
    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim start As Integer = Environment.TickCount
        Do While Environment.TickCount - start < milliseconds
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub
End Module
