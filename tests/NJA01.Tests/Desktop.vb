Imports System.Diagnostics
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Starts NJA01.exe as its users do (mono, MONO_IOMAP=all, on the X display) in a folder of its own,
''' and finds and closes its top-level windows through Xlib.
''' </summary>
Public Module Desktop
    <DllImport("libX11.so.6")> Private Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Function XQueryTree(ByVal display As IntPtr, ByVal w As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XFetchName(ByVal display As IntPtr, ByVal w As IntPtr, ByRef name As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XInternAtom(ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Function XSendEvent(ByVal display As IntPtr, ByVal w As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByVal ev As Long()) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XFlush(ByVal display As IntPtr) As Integer
    End Function

    Private ReadOnly display As IntPtr = XOpenDisplay(IntPtr.Zero)

    ''' <summary>Starts the program in home (HOME and the data folder both point there).</summary>
    Public Function Launch(ByVal home As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NJA01.exe") & """")
        info.UseShellExecute = False
        info.WorkingDirectory = home
        info.EnvironmentVariables("HOME") = home
        info.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(home, "share")
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ''' <summary>Waits up to 60 s for a top-level window with this title.</summary>
    Public Function WaitWindow(ByVal title As String) As IntPtr
        For i As Integer = 1 To 600
            Dim w As IntPtr = FindWindow(title)
            If w <> IntPtr.Zero Then Return w
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException(title)
    End Function

    Private Function FindWindow(ByVal title As String) As IntPtr
        Dim root, parent, children As IntPtr, count As Integer
        XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
        For n As Integer = 0 To count - 1
            Dim w As IntPtr = Marshal.ReadIntPtr(children, n * IntPtr.Size)
            Dim name As IntPtr
            If XFetchName(display, w, name) <> 0 AndAlso Utf8(name) = title Then Return w
        Next
        Return IntPtr.Zero
    End Function

    Private Function Utf8(ByVal p As IntPtr) As String
        Dim bytes As New List(Of Byte)
        Do While Marshal.ReadByte(p, bytes.Count) <> 0
            bytes.Add(Marshal.ReadByte(p, bytes.Count))
        Loop
        Return Encoding.UTF8.GetString(bytes.ToArray())
    End Function

    ''' <summary>Asks the window to close, as the title bar's close button does.</summary>
    Public Sub CloseWindow(ByVal w As IntPtr)
        Dim ev(23) As Long
        ev(0) = 33                                                  'ClientMessage
        ev(2) = 1
        ev(3) = display.ToInt64()
        ev(4) = w.ToInt64()
        ev(5) = XInternAtom(display, "WM_PROTOCOLS", False).ToInt64()
        ev(6) = 32
        ev(7) = XInternAtom(display, "WM_DELETE_WINDOW", False).ToInt64()
        XSendEvent(display, w, False, IntPtr.Zero, ev)
        XFlush(display)
    End Sub

    ''' <summary>Presses Enter in the window with this title (a message box's first button) until it is gone.</summary>
    Public Sub PressEnter(ByVal title As String)
        Dim w As IntPtr = WaitWindow(title)
        Do While w <> IntPtr.Zero
            Process.Start("xdotool", String.Format("windowfocus {0} key --window {0} Return", w.ToInt64())).WaitForExit()
            Threading.Thread.Sleep(300)
            w = FindWindow(title)
        Loop
    End Sub
End Module
