Imports System.IO.Ports
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

''' <summary>
''' The transmitter's end of a pseudo-terminal. The program's end is linked as a /dev/ttyUSB name,
''' so that the port list shows it. Frames reach Form1 as the launcher delivers them: through the
''' port's DataReceived event, once all bytes of the frame are waiting.
''' </summary>
Public NotInheritable Class Pty
    Implements IDisposable

    <DllImport("libc", SetLastError:=True)> Private Shared Function posix_openpt(flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function grantpt(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function unlockpt(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function ptsname(fd As Integer) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function fcntl(fd As Integer, cmd As Integer, arg As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function symlink(target As String, link As String) As Integer
    End Function
    <DllImport("libc")> Private Shared Function read(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function write(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function close(fd As Integer) As Integer
    End Function

    Private master As Integer
    Private ReadOnly pending As New StringBuilder
    Public ReadOnly Link As String

    Public Sub New(link As String)
        master = posix_openpt(&H102)            ' O_RDWR | O_NOCTTY
        grantpt(master)
        unlockpt(master)
        fcntl(master, 4, &H800)                 ' F_SETFL O_NONBLOCK
        Me.Link = link
        IO.File.Delete(link)
        symlink(Marshal.PtrToStringAnsi(ptsname(master)), link)
    End Sub

    ''' <summary>
    ''' What the program has written, up to the end of the text expected, or all of it when that
    ''' does not come within two seconds; what follows is kept for the next call.
    ''' </summary>
    Public Function Received(expected As String) As String
        Dim buffer(255) As Byte
        Dim deadline As DateTime = DateTime.Now.AddSeconds(2)
        While Not pending.ToString().Contains(expected) AndAlso DateTime.Now < deadline
            Dim n As Integer = read(master, buffer, New IntPtr(buffer.Length)).ToInt32()
            If n > 0 Then pending.Append(Encoding.ASCII.GetString(buffer, 0, n)) Else Thread.Sleep(20)
        End While
        Dim text As String = pending.ToString()
        Dim found As Integer = text.IndexOf(expected)
        Dim upTo As Integer = If(found < 0, text.Length, found + expected.Length)
        pending.Remove(0, upTo)
        Return text.Substring(0, upTo)
    End Function

    ''' <summary>Sends one frame and raises DataReceived on the program's port once it is all there.</summary>
    Public Sub SendFrame(port As SerialPort, frame As Byte())
        write(master, frame, New IntPtr(frame.Length))
        Dim deadline As DateTime = DateTime.Now.AddSeconds(2)
        While port.BytesToRead < frame.Length AndAlso DateTime.Now < deadline
            Thread.Sleep(10)
        End While
        Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Object() {SerialData.Chars}, Nothing)
        GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing).Invoke(port, New Object() {args})
    End Sub

    ''' <summary>Closes the transmitter's end, as when the device is unplugged: the program's writes fail.</summary>
    Public Sub Unplug()
        close(master)
        master = -1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(Link)
        close(master)
    End Sub

End Class
