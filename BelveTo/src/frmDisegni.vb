' Shows the picture whose path is in DatiGlobali.fileDisegno and, on request, sends that same file
' one byte at a time over the serial port and baud rate set in DatiGlobali. Loading reads the
' shared path, the send button reopens the file from it, and closing the form clears it, so the
' path must be set before the form opens. The send first passes the 54 header bytes, then the
' bytes up to the pixel-data offset, then the pixel data in paced groups.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Public Class frmDisegni
    Private Sub frmDisegni_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DatiGlobali.fileDisegno = ""
    End Sub

    Private Sub frmDisegni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the picture control cannot load the file, only a message appears; the form stays
            ' open and the send button still opens and transmits the raw file.
            disegno.Load(DatiGlobali.fileDisegno)
        Catch
            MsgBox("Il file selezionato non è del formato richiesto")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim spDEV As New SerialPort
        Dim flusso As IO.Stream
        Dim bufferTx(60) As Byte
        Dim datoLetto As Byte
        Dim lettore As System.IO.BinaryReader
        Dim numBytePacchetto As Integer
        Dim i As Integer
        Dim intestazioneBmp(54) As Byte
        Dim inizioDati As Integer

        flusso = File.Open(DatiGlobali.fileDisegno, FileMode.Open, FileAccess.Read)
        lettore = New System.IO.BinaryReader(flusso)
        spDEV.PortName = DatiGlobali.portaSeriale
        spDEV.BaudRate = DatiGlobali.baudRate

        spDEV.Open()
        'Invio i byte dell'intestazione
        i = 0
        ' The 54 header bytes are kept in intestazioneBmp so the data offset can be read afterwards.
        Do While i < 54
            datoLetto = lettore.ReadByte
            intestazioneBmp(i) = datoLetto

            ' A failed write ends the transfer with its message.
            Try
                bufferTx(0) = datoLetto
                spDEV.Write(bufferTx, 0, 1)
            Catch
                MsgBox(Err.Description)
                flusso.Close()
                spDEV.Close()
                Exit Sub
            End Try

            i += 1
            ' The bar shows the percentage of the whole file sent so far: after 54 bytes of a
            ' 1078-byte file, 5400 / 1078 rounds to 5.
            progressBar1.Value = ((i * 100) / flusso.Length)
        Loop

        ' The offset is built from header bytes 10 and 11, low byte first: values 54 and 4 give 54
        ' + 4 * 256 = 1078. When the offset is 54, the next loop sends nothing.
        inizioDati = intestazioneBmp(10) + (intestazioneBmp(11) * 256)
        Do While i < inizioDati
            datoLetto = lettore.ReadByte
            Try
                bufferTx(0) = datoLetto
                spDEV.Write(bufferTx, 0, 1)
            Catch
                MsgBox(Err.Description)
                flusso.Close()
                spDEV.Close()
                Exit Sub
            End Try
            i += 1
            progressBar1.Value = ((i * 100) / flusso.Length)
        Loop

        ' A 50 ms pause separates the header part from the pixel data.
        Thread.Sleep(50)

        numBytePacchetto = 0
        Do While i < flusso.Length
            datoLetto = lettore.ReadByte
            Try
                bufferTx(0) = datoLetto
                spDEV.Write(bufferTx, 0, 1)
            Catch
                MsgBox(Err.Description)
                flusso.Close()
                spDEV.Close()
                Exit Sub
            End Try

            i += 1
            numBytePacchetto += 1
            ' Only pixel-data bytes are counted. After each 48 of them the sender waits 50 ms, so
            ' 960 data bytes go out as 20 bursts, each followed by a pause.
            If numBytePacchetto >= 48 Then
                numBytePacchetto = 0
                Thread.Sleep(50)
            End If

            progressBar1.Value = ((i * 100) / flusso.Length)
        Loop

        ' The port and file are closed only after a 200 ms wait that follows the last write; then
        ' the form closes itself.
        Thread.Sleep(200)
        flusso.Close()
        spDEV.Close()
        Me.Close()
    End Sub
End Class
