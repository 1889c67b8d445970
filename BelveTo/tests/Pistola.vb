Imports System.IO

' The barcode scanner stand-in on a pty pair (stubs/scanner.sh): Porta is the port for the
' program's scanner settings, and Leggi writes a code and a carriage return to the far end, as a
' scan does.
Public Class Pistola
    Implements IDisposable

    Public ReadOnly Cartella As String = Path.Combine(Interfaccia.Cartella, Guid.NewGuid().ToString("N"))
    Public ReadOnly Porta As String = Path.Combine(Cartella, "ttyScanner")

    Public Sub New()
        AvviaStandIn("scanner.sh", Cartella)
    End Sub

    Public Sub Leggi(ByVal codice As String)
        Using far As New FileStream(Path.Combine(Cartella, "ttyPistola"), FileMode.Open, FileAccess.Write)
            Dim b() As Byte = System.Text.Encoding.ASCII.GetBytes(codice & vbCr)
            far.Write(b, 0, b.Length)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Process.GetProcessById(CInt(File.ReadAllText(Path.Combine(Cartella, "pid")))).Kill()
        Catch
        End Try
    End Sub
End Class
