Imports System.IO
Imports Xunit

' Each switch of DraviFen run as a process against the register stand-in (serial "SF...", so at
' most 5000 items and 40 departments).
Public Class DraviFenTests

    Private Shared ReadOnly Articoli() As String = {
        "PL;1;Latte           ;1;150;8001234567890;1;", "PL;2;Pane            ;2;90;8009876543210;1;",
        "PT;1;300;2", "PT;2;0;0"}

    <Fact>
    Public Sub SenzaArgomentiMostraLAiuto()
        Using l As New Linea({})
            ' No /P is added to an empty switch, so DraviFen sees no arguments at all.
            Assert.Equal(255, l.DraviFen(""))
            Assert.Contains("DraviFen   /P:<porta> /B:<baud> /F:<file> /T /R /Z /C /M", l.Uscita)
        End Using
    End Sub

    ''' <summary>
    ''' Names are cut or padded to 16 characters ("Pane integrale a"). Barcodes are cut or padded to
    ''' 13 characters. Prices become 1,50 → 150, 2.5 → 25 and 1234.5678 → 0.
    ''' </summary>
    <Fact>
    Public Sub TrasmissioneMetteGliArticoliNellaCassa()
        Using l As New Linea({})
            File.WriteAllLines(l.FileArticoli("Articoli.txt"), {
                "PLU;1;Latte;1;1,50;800123;1",
                "PLU;2;Pane integrale a lievitazione;2;2.5;80012345678901234;1",
                "PLU;3;Acqua;40;1234.5678;;0"})
            Assert.Equal(0, l.DraviFen("/B:9600 /F:Articoli.txt /T"))
            Assert.Equal({
                "PL;1;Latte           ;1;150;800123       ;1;",
                "PL;2;Pane integrale a;2;25;8001234567890;1;",
                "PL;3;Acqua           ;40;0;             ;0;"}, File.ReadAllLines(l.Memoria))
        End Using
    End Sub

    <Fact>
    Public Sub RicezioneDeiSoliMovimentiLasciaITotali()
        Using l As New Linea(Articoli)
            Assert.Equal(0, l.DraviFen("/F:Rx.txt /R /M"))
            ' The received PT record is written as PLU. Without /Z the register keeps its totals.
            Assert.Equal({"PLU;1;300;2"}, File.ReadAllLines(l.FileArticoli("Rx.txt")))
            Assert.Contains("PT;1;300;2", File.ReadAllLines(l.Memoria))
        End Using
    End Sub

    <Fact>
    Public Sub RicezioneDellaConfigurazione()
        Using l As New Linea(Articoli)
            Assert.Equal(0, l.DraviFen("/F:Rx.txt /R /C"))
            ' The items come back with the padding the register holds.
            Assert.Equal({"PLU;1;Latte           ;1;150;8001234567890;1;", "PLU;2;Pane            ;2;90;8009876543210;1;"},
                         File.ReadAllLines(l.FileArticoli("Rx.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub RicezioneDiConfigurazioneEMovimenti()
        Using l As New Linea(Articoli)
            Assert.Equal(0, l.DraviFen("/F:Rx.txt /R /M /C"))
            ' With /M, each item's line has its two total fields added, zeros included.
            Assert.Equal({"PLU;1;Latte           ;1;150;8001234567890;1;300;2", "PLU;2;Pane            ;2;90;8009876543210;1;0;0"},
                         File.ReadAllLines(l.FileArticoli("Rx.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub RicezioneConAzzeramentoAzzeraITotali()
        Using l As New Linea(Articoli)
            Assert.Equal(0, l.DraviFen("/F:Rx.txt /R /M /Z"))
            Assert.Equal({"PLU;1;300;2"}, File.ReadAllLines(l.FileArticoli("Rx.txt")))
            Assert.Contains("PT;1;0;0", File.ReadAllLines(l.Memoria))
        End Using
    End Sub

    <Fact>
    Public Sub ClearCancellaGliArticoli()
        Using l As New Linea(Articoli)
            Assert.Equal(0, l.DraviFen("/CLEAR"))
            Assert.Empty(File.ReadAllLines(l.Memoria))
        End Using
    End Sub

    <Fact>
    Public Sub ErroriSegnalati()
        Using l As New Linea({})
            ' Every error exits with 255, and 9600 is accepted at the first transmission test.
            Assert.Equal(255, l.DraviFen("/B:1200 /T"))
            Assert.Contains("Valore baud rate errato: 1200", l.Uscita)

            Assert.Equal(255, l.DraviFen("/F:Manca.txt /T"))
            ' The name given with /F is looked up under C:\, as FileArticoli builds it.
            Assert.Contains("Il file C:\Manca.txt non esiste.", l.Uscita)

            File.WriteAllLines(l.FileArticoli("Articoli.txt"), {"PLU;5001;Latte;1;150;800123;1"})
            Assert.Equal(255, l.DraviFen("/F:Articoli.txt /T"))
            Assert.Contains("Il modello collegato gestisce al massimo 5000 Articoli", l.Uscita)
            ' The limit is checked before anything is sent, so the memory stays empty.
            Assert.Empty(File.ReadAllLines(l.Memoria))

            Assert.Equal(255, l.DraviFen("/P:" & Path.Combine(l.Cartella, "nessuna") & " /T"))
        End Using
    End Sub

    <Fact>
    Public Sub RispostaDiErroreDellaCassa()
        Using l As New Linea({}, "SF0012345678", "REV#0215", "N", "2")
            Assert.Equal(255, l.DraviFen("/CLEAR"))
            Assert.Contains("La cassa si trova in uno stato operativo!", l.Uscita)
        End Using
    End Sub

    ' Mono's Environment.Exit then waits for the timer thread still blocked in ReadByte, so the
    ' process is ended once its message is out.
    <Fact>
    Public Sub NessunaRispostaDallaCassa()
        Using l As New Linea({})
            ' The process on the second line of the pid file is ended before the run, and DraviFen
            ' gets 5 seconds instead of 20.
            Process.GetProcessById(CInt(File.ReadAllLines(Path.Combine(l.Cartella, "pid"))(1))).Kill()
            l.DraviFen("/CLEAR", 5)
            Assert.Contains("Errore nel collegamento con la cassa:", l.Uscita)
        End Using
    End Sub

    ' The published XTEA vectors (key and block of zeros: dee9d4d8 f7131ed9; key 00010203 ..
    ' 0c0d0e0f, block "ABCDEFGH": 497df3d0 72612cb5), as little-endian words: the key is four
    ' 32-bit words, not four bytes.
    <Fact>
    Public Sub CriptaDaIlVettoreXtea()
        Dim risultato() As Byte = New Criptazione.Cript().Cripta(New Byte(7) {}, New Byte(15) {})
        ' With zero key and zero block, the first vector's words come out byte-reversed.
        Assert.Equal("D8D4E9DED91E13F7", BitConverter.ToString(risultato).Replace("-", ""))
        risultato = New Criptazione.Cript().Cripta(System.Text.Encoding.ASCII.GetBytes("DCBAHGFE"),
            New Byte() {3, 2, 1, 0, 7, 6, 5, 4, 11, 10, 9, 8, 15, 14, 13, 12})
        ' D0F37D49 read as a little-endian word is 497df3d0.
        Assert.Equal("D0F37D49B52C6172", BitConverter.ToString(risultato).Replace("-", ""))
    End Sub
End Class
