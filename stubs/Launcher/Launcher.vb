' Stand-in for the Windows serial driver's DataReceived event (not part of the program). Mono never
' raises SerialPort.DataReceived, so this launcher runs the program's exe in an application domain
' of its own, as the exe alone would run, with a WinForms Timer on its UI thread that, every 50 ms,
' raises the event through Mono's non-public SerialPort.OnDataReceived for each SerialPort field of
' each open form that is open and has bytes waiting.
' Usage: Launcher.exe <program.exe> [arguments of the program]
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows.Forms

Public Module Launcher

    Private poll As Timer
    Private ReadOnly raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private ReadOnly chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Object() {SerialData.Chars}, Nothing)

    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim exe As String = IO.Path.GetFullPath(args(0))
        Dim setup As New AppDomainSetup With {
            .ApplicationBase = AppDomain.CurrentDomain.BaseDirectory,
            .ConfigurationFile = exe & ".config"}
        Dim domain As AppDomain = AppDomain.CreateDomain(IO.Path.GetFileName(exe), Nothing, setup)
        domain.DoCallBack(AddressOf StartPolling)
        Return domain.ExecuteAssembly(exe, args.Skip(1).ToArray())
    End Function

    Private Sub StartPolling()
        poll = New Timer With {.Interval = 50}
        AddHandler poll.Tick, AddressOf RaiseDataReceived
        poll.Start()
    End Sub

    Private Sub RaiseDataReceived(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            For Each field As FieldInfo In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                Dim port As SerialPort = TryCast(field.GetValue(form), SerialPort)
                Try
                    If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then raise.Invoke(port, New Object() {chars})
                Catch ex As IO.IOException
                    ' The device is gone (unplugged): as on Windows, the port raises nothing more.
                End Try
            Next
        Next
    End Sub

End Module
