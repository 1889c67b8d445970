Imports System.IO

' Runs the built DraviFen as a user does, on the pty of stubs/linea.sh, with the register
' stand-in on the far end; its memory file is Memoria.
Public Class Linea
    Implements IDisposable

    Public Shared ReadOnly Radice As String = CercaRadice()
    Public ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), "dravifen-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Memoria As String = Path.Combine(Cartella, "memoria.txt")

    Public Sub New(ByVal memoriaIniziale() As String, ParamArray argomentiRegistratore() As String)
        Directory.CreateDirectory(Cartella)
        File.WriteAllLines(Memoria, memoriaIniziale)
        Esegui(Path.Combine(Radice, "stubs", "linea.sh"), Cartella & " " & String.Join(" ", argomentiRegistratore), Nothing)
    End Sub

    Private Shared Function CercaRadice() As String
        Dim d As String = Path.GetDirectoryName(GetType(Linea).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    ' The file that DraviFen reads and writes for "/F:nome": "C:\nome" in its working folder.
    Public Function FileArticoli(ByVal nome As String) As String
        Return Path.Combine(Cartella, "C:\" & nome)
    End Function

    ' Runs DraviFen with these switches, the port being the pty unless other switches are given;
    ' returns its exit code and sets Uscita. A DraviFen still running after that many seconds is
    ' ended.
    Public Uscita As String
    Public Function DraviFen(ByVal switch As String, Optional ByVal secondi As Integer = 20) As Integer
        Dim exe As String = Path.Combine(Radice, "DraviFen", "src", "bin", "Debug", "net48", "DraviFen.exe")
        If switch <> "" And Not switch.StartsWith("/P:") Then switch = "/P:" & Path.Combine(Cartella, "ttyPC") & " " & switch
        Return Esegui("mono", exe & " " & switch, Uscita, secondi)
    End Function

    Private Function Esegui(ByVal programma As String, ByVal argomenti As String, ByRef uscita As String, Optional ByVal secondi As Integer = 20) As Integer
        Dim info As New ProcessStartInfo(programma, argomenti)
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        info.WorkingDirectory = Cartella
        If programma = "mono" Then info.EnvironmentVariables("LD_PRELOAD") = Path.Combine(Radice, "stubs", "bin", "ttyfix.so")
        Using p As Process = Process.Start(info)
            p.StandardInput.Close()
            Dim lettura = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(secondi * 1000) Then
                p.Kill()
                p.WaitForExit()
            End If
            uscita = lettura.Result
            Return p.ExitCode
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each pid As String In File.ReadAllLines(Path.Combine(Cartella, "pid"))
            Try
                Process.GetProcessById(CInt(pid)).Kill()
            Catch
            End Try
        Next
        Directory.Delete(Cartella, True)
    End Sub
End Class
