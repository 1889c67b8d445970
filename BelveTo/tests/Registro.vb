Imports System.IO
Imports BelveTo.My.MyProject

' The register stand-in on a pty pair (stubs/linea.sh), its port typed in frmMain's port box as a
' user types it; its memory file is Memoria. The test process runs with stubs/bin/ttyfix.so
' preloaded (test.sh), so BelveTo's SerialPort works on the pty.
Public Class Registro
    Implements IDisposable

    Public ReadOnly Cartella As String = Path.Combine(Interfaccia.Cartella, Guid.NewGuid().ToString("N"))
    Public ReadOnly Memoria As String = Path.Combine(Cartella, "memoria.txt")
    Public ReadOnly Porta As String = Path.Combine(Cartella, "ttyPC")

    Public Sub New(ByVal memoriaIniziale() As String, ParamArray argomentiRegistratore() As String)
        Directory.CreateDirectory(Cartella)
        File.WriteAllLines(Memoria, memoriaIniziale)
        AvviaStandIn("linea.sh", Cartella & " " & String.Join(" ", argomentiRegistratore))
        Esegui(Sub() Forms.frmMain.cmbCOMPorts.Text = Porta)
    End Sub

    Public Function Righe() As String()
        Return File.ReadAllLines(Memoria)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Esegui(Sub() DatiGlobali.com.FineLD())
        For Each pid As String In File.ReadAllLines(Path.Combine(Cartella, "pid"))
            Try
                Process.GetProcessById(CInt(pid)).Kill()
            Catch
            End Try
        Next
    End Sub
End Class
