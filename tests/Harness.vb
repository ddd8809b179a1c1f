' Runs the program's forms on one UI thread with a message loop, so that Timer1 ticks as it does
' in the program, and puts the device stand-in (or a raw peer) on a virtual serial port.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    Private Marshal As Control
    Private ReadOnly Failures As New List(Of Exception)

    Private Function Started() As Control
        If Marshal IsNot Nothing Then Return Marshal
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(
            Sub()
                AddHandler Application.ThreadException, AddressOf Failed
                Marshal = New Control()
                Marshal.CreateControl()
                ready.Set()
                Application.Run()
            End Sub)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
        Return Marshal
    End Function

    Private Sub Failed(sender As Object, e As ThreadExceptionEventArgs)
        SyncLock Failures
            Failures.Add(e.Exception)
        End SyncLock
    End Sub

    ''' <summary>The program's main form, its default instance, shown.</summary>
    ReadOnly Property Main As FrmMain
        Get
            Return Run(Function()
                           Dim form As FrmMain = PelmeNo.My.MyProject.Forms.FrmMain
                           form.Show()
                           Return form
                       End Function)
        End Get
    End Property

    ''' <summary>Runs f on the UI thread; a UI thread that a fault keeps busy fails the test.</summary>
    Function Run(Of T)(f As Func(Of T)) As T
        If Not Started().InvokeRequired Then Return f()
        Dim call_ As IAsyncResult = Marshal.BeginInvoke(f)
        If Not call_.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("the UI thread is busy")
        Return CType(Marshal.EndInvoke(call_), T)
    End Function

    Sub Run(a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>For a click that opens a modal dialog: returns without waiting for it.</summary>
    Sub Post(a As Action)
        Started().BeginInvoke(a)
    End Sub

    Sub WaitFor(what As String, condition As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do
            SyncLock Failures
                If Failures.Count > 0 Then Throw New Exception("UI thread failed", Failures(0))
            End SyncLock
            If Run(condition) Then Exit Sub
            Thread.Sleep(50)
        Loop While Date.Now < deadline
        Assert.Fail("timed out waiting for " & what)
    End Sub

    ''' <summary>Waits for an open form with this caption, such as a dialog or a message box.</summary>
    Function WaitForForm(caption As String) As Form
        Dim found As Form = Nothing
        WaitFor(caption, Function()
                             found = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = caption AndAlso f.Visible)
                             Return found IsNot Nothing
                         End Function)
        Return found
    End Function

    Function Controls(Of T As Control)(parent As Control) As List(Of T)
        Dim all As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then all.Add(CType(c, T))
            all.AddRange(Controls(Of T)(c))
        Next
        Return all
    End Function

    ''' <summary>Fills the file dialog that a menu item opened, then clicks Open or Save.</summary>
    Sub ChooseFile(caption As String, file As String)
        Dim dialog As Form = WaitForForm(caption)
        Run(Sub()
                Controls(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                Controls(Of Button)(dialog).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            End Sub)
    End Sub

    ''' <summary>Waits for the message box with this caption and closes it.</summary>
    Sub CloseMessage(caption As String)
        Dim box As Form = WaitForForm(caption)
        Run(Sub() box.Close())
    End Sub

    Function NewSetupFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".SUF")
    End Function

    ''' <summary>The user's own path: Comms menu, port, address 1, OK; registers start cleared.</summary>
    Sub Connect(port As String)
        Dim main As FrmMain = Ui.Main
        Run(Sub()
                Array.Clear(Modbus.HoldRegs, 0, Modbus.HoldRegs.Length)
                Array.Clear(Modbus.CoilStatus, 0, Modbus.CoilStatus.Length)
            End Sub)
        Run(Sub() main.Comms.PerformClick())
        Dim comms As FrmComms = CType(WaitForForm("Communication Setup"), FrmComms)
        Run(Sub()
                comms.TxtAddress.Text = "1"
                comms.CboPort.SelectedItem = port
                comms.Command1.PerformClick()
            End Sub)
        WaitFor("the port to open", Function() main.Comm1.IsOpen)
    End Sub

    ReadOnly Property RepoRoot As String
        Get
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            While Not Directory.Exists(Path.Combine(dir, "stubs"))
                dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
            End While
            Return dir
        End Get
    End Property
End Module

''' <summary>socat with the device stand-in behind a pty that the Comms dialog lists.</summary>
Friend Class Device
    Implements IDisposable
    Public Const Port As String = "/dev/ttyUSB7"
    Private ReadOnly Socat As Process
    Private ReadOnly Lines As New List(Of String)

    Sub New(ParamArray values() As String)
        Dim exe As String = Path.Combine(RepoRoot, "stubs/Anemometer/bin/Debug/net48/Anemometer.exe")
        File.Delete(Port)
        Socat = Start("socat", "pty,link=" & Port & ",raw,echo=0 ""EXEC:mono " & exe & " " & String.Join(" ", values).Replace(",", "\,") & """", Lines)
        WaitForLog("ready at address")
    End Sub

    Shared Function Start(file As String, args As String, lines As List(Of String)) As Process
        Dim p As New Process With {.StartInfo = New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardError = True}}
        AddHandler p.ErrorDataReceived, Sub(s, e)
                                            If e.Data Is Nothing Then Exit Sub
                                            SyncLock lines
                                                lines.Add(e.Data)
                                            End SyncLock
                                        End Sub
        p.Start()
        p.BeginErrorReadLine()
        Return p
    End Function

    ''' <summary>Waits for a line of the stand-in's log that starts with text.</summary>
    Sub WaitForLog(text As String)
        Dim deadline As Date = Date.Now.AddSeconds(20)
        Do
            SyncLock Lines
                If Lines.Any(Function(l) l.StartsWith(text)) Then Exit Sub
            End SyncLock
            Thread.Sleep(50)
        Loop While Date.Now < deadline
        SyncLock Lines
            Assert.Fail("the device never logged '" & text & "'; it logged:" & vbLf & String.Join(vbLf, Lines.Skip(Lines.Count - 20)))
        End SyncLock
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Release(Socat)
    End Sub

    ''' <summary>Closes the program's port, then the far end.</summary>
    Shared Sub Release(socat As Process)
        Run(Sub() PelmeNo.My.MyProject.Forms.FrmMain.Comm1.Close())
        socat.Kill()
        socat.WaitForExit()
    End Sub
End Class

''' <summary>A pty pair: the program opens Port, the test writes raw replies to the far end.</summary>
Friend Class Peer
    Implements IDisposable
    Public Const Port As String = "/dev/ttyUSB8"
    Private ReadOnly Far As String = Path.Combine(Path.GetTempPath(), "pelmeno-peer")
    Private ReadOnly Socat As Process
    Private ReadOnly Stream As FileStream

    Sub New()
        ' A link that a killed socat left behind would look like the new one.
        File.Delete(Port)
        File.Delete(Far)
        Socat = Device.Start("socat", "pty,link=" & Port & ",raw,echo=0 pty,link=" & Far & ",raw,echo=0", New List(Of String))
        WaitFor("the pty pair", Function() File.Exists(Far) AndAlso File.Exists(Port))
        Stream = New FileStream(Far, FileMode.Open, FileAccess.ReadWrite)
    End Sub

    Sub Send(ParamArray bytes() As Byte)
        Stream.Write(bytes, 0, bytes.Length)
        Stream.Flush()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Device.Release(Socat)
        Stream.Dispose()
    End Sub
End Class
