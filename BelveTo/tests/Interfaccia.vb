Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' Runs BelveTo's forms on one UI thread, as the program does, in a work folder of its own (the
' program's "C:\BelveTo" is a folder of that name there), and answers its message boxes and file
' dialogs as a user would.
Public Module Interfaccia

    Public ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), "belveto-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly ui As Form = AvviaUi()

    Private Function AvviaUi() As Form
        Dim pronto As New ManualResetEvent(False)
        Dim f As Form = Nothing
        Directory.CreateDirectory(Cartella)
        Directory.SetCurrentDirectory(Cartella)
        Dim t As New Thread(Sub()
                                f = New Form
                                Dim h = f.Handle
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        pronto.WaitOne()
        Return f
    End Function

    ' Runs a stand-in's script of stubs/ (which starts its processes and returns) without the
    ' preloaded library, which only the program's own serial ports need.
    Public Sub AvviaStandIn(ByVal script As String, ByVal argomenti As String)
        Dim radice As String = Path.GetDirectoryName(GetType(Interfaccia).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(radice, "stubs"))
            radice = Path.GetDirectoryName(radice)
        Loop
        Dim info As New ProcessStartInfo(Path.Combine(radice, "stubs", script), argomenti)
        info.UseShellExecute = False
        info.EnvironmentVariables.Remove("LD_PRELOAD")
        Process.Start(info).WaitForExit()
    End Sub

    ' Runs the action on the UI thread and waits for it.
    Public Sub Esegui(ByVal azione As Action)
        ui.Invoke(azione)
    End Sub

    Public Function Leggi(Of T)(ByVal funzione As Func(Of T)) As T
        Return DirectCast(ui.Invoke(funzione), T)
    End Function

    ' Starts the action on the UI thread without waiting, for one that opens a modal box.
    Public Function Avvia(ByVal azione As Action) As IAsyncResult
        Return ui.BeginInvoke(azione)
    End Function

    Public Sub Attendi(ByVal avviata As IAsyncResult)
        Assert.True(avviata.AsyncWaitHandle.WaitOne(30000), "the action did not end")
        ui.EndInvoke(avviata)
    End Sub

    ' Waits for an open window of that Windows Forms class (MessageBoxForm, DialogForm...).
    Private Function AspettaFinestra(ByVal classe As String) As Form
        For i = 1 To 300
            Dim f As Form = Leggi(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = classe AndAlso x.Visible))
            If f IsNot Nothing Then Return f
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("no " & classe & " was shown; open: " & Leggi(Function() String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType.Name & " " & x.Text))))
    End Function

    ' Waits for the message box, answers it and returns its text.
    Public Function Rispondi(Optional ByVal risposta As DialogResult = DialogResult.OK) As String
        Dim box As Form = AspettaFinestra("MessageBoxForm")
        Return Leggi(Function()
                         Dim testo = CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                         box.DialogResult = risposta
                         Return testo
                     End Function)
    End Function

    ' Waits for the file dialog and closes it with that file chosen, as its Open/Save button does
    ' once it has accepted a name.
    Public Sub ScegliFile(ByVal dialogo As FileDialog, ByVal nomeFile As String)
        Dim finestra As Form = AspettaFinestra("DialogForm")
        Esegui(Sub()
                   dialogo.FileName = nomeFile
                   GetType(FileDialog).GetField("disable_form_closed_event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(dialogo, True)
                   finestra.DialogResult = DialogResult.OK
               End Sub)
    End Sub

End Module
