' Stand-in for one member that Mono's SerialPort lacks: it never raises DataReceived. While the
' port is open and bytes wait, a Windows Forms timer raises the event through Mono's internal
' OnDataReceived, on the UI thread, so that the handlers already added run there. On .NET
' Framework the port raises the event itself and Start does nothing.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows.Forms

Namespace MonoSerial

    Public Module DataReceivedPump
        Private WithEvents Pump As Timer
        Private Port As SerialPort

        Public Sub Start(serialPort As SerialPort)
            If Type.GetType("Mono.Runtime") Is Nothing OrElse Pump IsNot Nothing Then Exit Sub
            Port = serialPort
            Pump = New Timer With {.Interval = 20, .Enabled = True}
        End Sub

        Private Sub Pump_Tick(sender As Object, e As EventArgs) Handles Pump.Tick
            If Not Port.IsOpen OrElse Port.BytesToRead = 0 Then Exit Sub
            Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim argsType As Type = GetType(SerialDataReceivedEventArgs)
            Dim args As Object = Activator.CreateInstance(argsType, Hidden, Nothing, New Object() {SerialData.Chars}, Nothing)
            GetType(SerialPort).GetMethod("OnDataReceived", Hidden, Nothing, New Type() {argsType}, Nothing).Invoke(Port, New Object() {args})
        End Sub
    End Module

End Namespace
