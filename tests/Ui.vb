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
                                    Restart()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Leaves the program as a new start finds it: no forms, the globals unset.</summary>
    Private Sub Restart()
        Dim forms As Object = SwitchAP.My.MyProject.Forms
        For Each field In forms.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim form = TryCast(field.GetValue(forms), Form)
            If form IsNot Nothing Then
                form.Dispose()
                field.SetValue(forms, Nothing)
            End If
        Next
        For Each field In GetType(SwitchAP.Module1).GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public)
            Dim value As Object = field.GetValue(Nothing)
            If TypeOf value Is Array Then
                field.SetValue(Nothing, Array.CreateInstance(field.FieldType.GetElementType(), CType(value, Array).Length))
            ElseIf field.FieldType.IsValueType Then
                field.SetValue(Nothing, Activator.CreateInstance(field.FieldType))
            Else
                field.SetValue(Nothing, Nothing)
            End If
        Next
    End Sub

    ''' <summary>The main window as the program makes it: the default instance, shown.</summary>
    Friend Function MainWindow() As SwitchAP.SwitchAP1
        Dim main As SwitchAP.SwitchAP1 = SwitchAP.My.MyProject.Forms.SwitchAP1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Runs the steps with the switch's stand-in answering on this machine.</summary>
    Friend Sub WithDevice(ByVal name As String, ByVal steps As Action(Of Global.Device.Switch), Optional ByVal comset As String = Settings)
        Dim device As New Global.Device.Switch(name)
        device.Start()
        Try
            Run(comset, Sub() steps(device))
        Finally
            device.Stop()
        End Try
    End Sub

    ''' <summary>Connects the main window over Ethernet as a user does: Ethernet Setting,
    ''' Search, check the device, Connect.</summary>
    Friend Function Connect(ByVal main As SwitchAP.SwitchAP1) As SwitchAP.EthernetSettings
        main.EthernetSettingToolStripMenuItem.PerformClick()
        Dim ethernet = SwitchAP.My.MyProject.Forms.EthernetSettings
        ethernet.cmdSearch.PerformClick()
        PumpUntil(Function() ethernet.clst_IPList.Items.Count > 0)
        ethernet.clst_IPList.SelectedIndex = 0
        ethernet.clst_IPList.SetItemChecked(0, True)
        ethernet.cmdTCP_Connect.PerformClick()
        PumpUntil(Function() ethernet.txtShow_Connect_Status.Text = "Connected")
        Return ethernet
    End Function

    ''' <summary>The main window connected over Ethernet, with the switch powered on.</summary>
    Friend Function PoweredWindow() As SwitchAP.SwitchAP1
        Dim main = MainWindow()
        Connect(main).Close()
        main.PowerButton.PerformClick()
        Return main
    End Function

    ''' <summary>A mouse click on a control that offers no PerformClick, such as a label.</summary>
    Friend Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>A double-click, which raises Click first as the mouse does.</summary>
    Friend Sub DoubleClick(ByVal target As Control)
        Click(target)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Asserts that each control lies wholly inside the window's client area, where
    ''' the pointer can reach it.</summary>
    Friend Sub AssertInside(ByVal window As Form, ByVal ParamArray targets As Control())
        For Each target In targets
            Dim bounds As Rectangle = window.RectangleToClient(target.Parent.RectangleToScreen(target.Bounds))
            Assert.True(window.ClientRectangle.Contains(bounds), target.Name & " lies outside the window")
        Next
    End Sub

    ''' <summary>Answers the next file dialog with this file name, as a user typing it and
    ''' pressing its Save or Open button.</summary>
    Friend Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal fileName As String)
        dialog.FileName = fileName
        Dim timer As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    For Each button In Descendants(open).OfType(Of Button)()
                        If button.Text.Contains("Save") OrElse button.Text.Contains("Open") Then
                            timer.Stop()
                            button.PerformClick()
                            Exit Sub
                        End If
                    Next
                Next
            End Sub
        timer.Start()
    End Sub

    Private Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In Descendants(child)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>Lets queued messages run until the condition holds, for 3 s at most.</summary>
    Friend Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim start As Integer = Environment.TickCount
        Do Until condition() OrElse Environment.TickCount - start > 3000
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub
End Module
