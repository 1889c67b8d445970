Imports System.Runtime.InteropServices

' The X display as a user and a window manager see it, for a BelveTo started in a process of its
' own: xdotool finds windows by name and clicks them; a window's close box (the title bar's X,
' Alt+F4) is what the window manager then does, the WM_DELETE_WINDOW message to its top-level
' window.
Public Module Finestre

    ' Runs xdotool with those arguments and returns what it prints; a search that finds nothing
    ' in 30 s is stopped.
    Public Function Xdotool(ByVal argomenti As String) As String
        Dim info As New ProcessStartInfo("xdotool", argomenti)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            If Not p.WaitForExit(30000) Then p.Kill()
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <StructLayout(LayoutKind.Sequential, Size:=192)>
    Private Structure XClientMessageEvent
        Public type As Integer
        Public serial As IntPtr
        Public send_event As Integer
        Public display As IntPtr
        Public window As IntPtr
        Public message_type As IntPtr
        Public format As Integer
        Public data0 As IntPtr
    End Structure

    <DllImport("libX11.so.6")> Private Function XOpenDisplay(ByVal nome As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XQueryTree(ByVal display As IntPtr, ByVal finestra As IntPtr, ByRef radice As IntPtr, ByRef padre As IntPtr, ByRef figli As IntPtr, ByRef n As Integer) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XFree(ByVal dati As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Function XInternAtom(ByVal display As IntPtr, ByVal nome As String, ByVal soloSeEsiste As Boolean) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Function XSendEvent(ByVal display As IntPtr, ByVal finestra As IntPtr, ByVal propaga As Boolean, ByVal maschera As IntPtr, ByRef evento As XClientMessageEvent) As Integer
    End Function

    ' The close box of the top-level window that holds that window.
    Public Sub ChiudiFinestra(ByVal finestra As Long)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim w As New IntPtr(finestra), radice, padre, figli As IntPtr, n As Integer
        Do
            XQueryTree(display, w, radice, padre, figli, n)
            If figli <> IntPtr.Zero Then XFree(figli)
            If padre = radice Then Exit Do
            w = padre
        Loop
        Dim evento As New XClientMessageEvent With {.type = 33, .window = w, .format = 32,
            .message_type = XInternAtom(display, "WM_PROTOCOLS", False), .data0 = XInternAtom(display, "WM_DELETE_WINDOW", False)}
        XSendEvent(display, w, False, IntPtr.Zero, evento)
        XCloseDisplay(display)
    End Sub

End Module
