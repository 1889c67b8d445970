' Runs a line-based serial dialogue with a cash register. A session opens with an OP message. Each
' frame is sent wrapped in STX and EOT, and replies are gathered into the public dataReceived by a
' 30 ms polling timer. Trasmetti and AspettaMessaggio block the caller by spinning on
' Application.DoEvents until the polling handler sets ackRicevuto or msgRicevuto, or until the 2 s
' timer switches itself off. InizioLD must run first: it opens the port and, through
' ElaboraMatricola, fills the serial number, the limits and the encrypted values. FineLD sends CL
' and closes the port.
Imports System.IO.Ports
Imports System.Text

Public Class comSeriale
    Private tmrMsg As Timer = New Timer()
    Private tmrLettura As Timer = New Timer()
    Private WithEvents serialPort As SerialPort = New SerialPort()
    ''' <summary>
    ''' Only OnTimerEvent sets these two flags, and they are cleared before each wait; the DoEvents
    ''' loops poll them.
    ''' </summary>
    Private ackRicevuto As Boolean
    Private msgRicevuto As Boolean
    Private matricolaECR As String
    Private msgMatricola As String
    Private msgRevisione As String
    Private maxArt As Integer
    Private maxRep As Integer
    ''' <summary>
    ''' Collects raw text read by OnTimerEvent. After an EOT arrives it holds the frame with one
    ''' leading STX and one trailing EOT removed. AspettaMessaggio empties it after taking a frame.
    ''' </summary>
    Public dataReceived As String

    ' Costruttore della classe
    Public Sub New()
        ' tmrLettura polls the port every 30 ms. tmrMsg is a 2 s timeout that switches itself off on
        ' its first tick. Both are Tick timers, so they fire only while the UI thread pumps
        ' messages.
        AddHandler tmrLettura.Tick, AddressOf OnTimerEvent
        AddHandler tmrMsg.Tick, AddressOf OnTimerMsgEvent
        tmrLettura.Enabled = False
        tmrLettura.Interval = 30
        tmrMsg.Enabled = False
        tmrMsg.Interval = 2000
    End Sub

    ' Entra nella attivazione programma
    Public Function InizioLD(SeTxOpz As Integer) As Boolean
        Dim Msg As String

        Msg = "OP"
        If SeTxOpz <> 0 Then
            ' With SeTxOpz nonzero, OP also carries pwdTrasmissione and one ConvTF flag for each
            ' block chosen in serialP. The flags are joined with no separator, so their order is
            ' part of the message layout.
            Msg = "OP" & ";" & pwdTrasmissione & ";" & ConvTF(serialP.txIntestazione) & ConvTF(serialP.txCortesia) & ConvTF(serialP.txReparti) & ConvTF(serialP.txModificatori) & ConvTF(serialP.txPagamenti) & ConvTF(serialP.txIva) & ConvTF(serialP.txArticoli) & ConvTF(serialP.txOpzioni) & ConvTF(serialP.txAutorizzazioni) & ConvTF(serialP.txClienti) & ConvTF(serialP.txRagioneSociale) & ConvTF(serialP.txMesPub) & ConvTF(serialP.txTastiera) & ConvTF(serialP.txCassieri) & ConvTF(serialP.txFattura) & ConvTF(serialP.txVarie) & ConvTF(serialP.txTastiera24) & ConvTF(serialP.txTastiera60)
        End If

        dataReceived = ""
        ' Port settings are applied only while the port is closed, because SerialPort refuses a
        ' PortName change on an open port.
        If serialPort.IsOpen = False Then
            serialPort.PortName = portaSeriale
            serialPort.BaudRate = baudRate
            serialPort.Parity = Parity.None
            serialPort.DataBits = 8
            serialPort.StopBits = StopBits.One
        End If

        Try
            serialPort.Open()
            ' Discards bytes already waiting in the input buffer, so the first frame read is the
            ' answer to this OP.
            serialPort.ReadExisting()
        Catch
            ' If Open throws while the port is already open, the error is ignored and the session
            ' goes on over that port.
            If serialPort.IsOpen = False Then
                SegnalaErrore(Err.Description)
                Return False
            End If
        End Try

        If Trasmetti(Msg) Then
            ' Once OP is acknowledged, the register sends two more frames: the serial number, then
            ' the revision. Each is awaited for up to 2 s and is "" on timeout.
            msgMatricola = AspettaMessaggio()
            msgRevisione = AspettaMessaggio()
            ElaboraMatricola()

            ' The first two characters of the serial number must equal the selected model's code.
            ' On a mismatch, or with no serial number in time, the session is closed with CL
            ' before returning.
            If msgMatricola = "" OrElse ModelloSelezionato.Matricola <> matricolaECR.Substring(0, 2) Then
                SegnalaErrore("La macchina collegata è incompatibile con il modello selezionato!!!")
                FineLD()
                Return False
            Else
                Return True
            End If
        End If

        ' Reached when Trasmetti fails. Trasmetti may already have closed the port on an error
        ' reply, hence the IsOpen test.
        If serialPort.IsOpen Then serialPort.Close()

        Return False
    End Function

    ' Esce dal programma
    Public Sub FineLD()
        ' A closed port is reopened just to send CL. Any open or send error is swallowed, so
        ' FineLD can be called in any state.
        If serialPort.IsOpen = False Then
            Try
                serialPort.Open()
                Trasmetti("CL")
            Catch

            End Try
        Else
            Trasmetti("CL")
        End If

        Try
            serialPort.Close()
        Catch

        End Try

        tmrLettura.Enabled = False
        tmrLettura.Interval = 30
    End Sub

    ' Chiude la porta seriale
    Public Sub Close()
        If serialPort.IsOpen Then serialPort.Close()
        tmrLettura.Enabled = False
        tmrMsg.Enabled = False
        serialPort.Dispose()
    End Sub

    ' Invio di un singolo byte via seriale
    Public Sub TrasmettiByte(b As Byte)
        ' Only the first byte of the array is written. Write errors are ignored and no ACK is
        ' awaited.
        Dim data(60) As Byte

        data(0) = b
        Try
            serialPort.Write(data, 0, 1)
        Catch
        End Try
    End Sub

    ' Invio di una stringa via seriale
    Public Function Trasmetti(buffer As String) As Boolean
        Dim rpt() As String

        If serialPort.IsOpen = False Then Return False

        ' Both timers start before the write, so a fast reply is still caught and the 2 s limit
        ' counts from the send.
        tmrMsg.Enabled = True
        tmrLettura.Enabled = True

        ackRicevuto = False
        msgRicevuto = False

        Try
            serialPort.Write(STX + buffer + EOT)
        Catch
            ' A failed write stops the timeout timer. The wait loop then ends at once and the call
            ' falls through to the no-response message.
            tmrMsg.Enabled = False
        End Try

        ' The wait ends on the first of three events: an ACK, a complete frame, or the timeout.
        ' DoEvents is what lets both Tick handlers run on the UI thread.
        Do
            Application.DoEvents()
        Loop While tmrMsg.Enabled = True And ackRicevuto = False And msgRicevuto = False

        tmrMsg.Enabled = False
        tmrLettura.Enabled = False

        ' A frame that arrives instead of an ACK is split on ";". If its first field equals
        ' RX_ERRORE, the port is closed and field 1 picks the text, e.g. "…;3" shows the password
        ' error. A frame that is not an error also ends with False, via the message below.
        If msgRicevuto Then
            rpt = Split(dataReceived, ";")
            If rpt(0) = RX_ERRORE Then
                serialPort.Close()
                If rpt(1) = "1" Then SegnalaErrore("La cassa non è azzerata!")
                If rpt(1) = "2" Then SegnalaErrore("La cassa si trova in uno stato operativo!")
                If rpt(1) = "3" Then SegnalaErrore("Password errata!")
                If rpt(1) = "4" Then SegnalaErrore("Matricola ECR non valida!")
                Return False
            End If
        End If

        If ackRicevuto Then
            Return True
        End If

        ' CL is left out, so closing a silent register shows no dialog.
        If buffer <> "CL" Then MsgBox("La cassa non risponde" & Chr(13) & Chr(10) & "- Verificare parametri di impostazione delle porte seriali" & Chr(13) & Chr(10) & "- Attivare nella cassa la sequenza 720 MENU", MsgBoxStyle.Information, "Attenzione!")

        Return False
    End Function

    ' Attende un messaggio dal seriale
    Public Function AspettaMessaggio() As String
        Dim s As String

        ' Switching the timers off and on again restarts them, which gives each call a full 2 s.
        tmrMsg.Enabled = False
        tmrLettura.Enabled = False

        tmrMsg.Enabled = True
        tmrLettura.Enabled = True

        ' ackRicevuto is not consulted here; only a complete EOT-terminated frame ends this wait.
        msgRicevuto = False

        ' Attende il messaggio dalla seriale fino ad un timeout di 2 sec
        Do While tmrMsg.Enabled = True And msgRicevuto = False
            Application.DoEvents()
        Loop

        If msgRicevuto Then
            s = dataReceived
            dataReceived = ""
            Return s
        Else
            Return ""
        End If

    End Function

    ' Riceve la configurazione dal data receive della porta COM
    Public Function RiceviCfg() As Boolean
        Dim Msg As String

        ' Each frame is stored in MyDatiRx until one whose first two characters equal
        ' RX_FINE_DATI, which returns True and is not stored. A timeout, seen as "", returns
        ' False.
        Do
            Msg = AspettaMessaggio()
            If Msg = "" Then Exit Do

            If Msg.Substring(0, 2) = RX_FINE_DATI Then Return True

            MyDatiRx.Add(Msg)
            tmrMsg.Enabled = False
            Application.DoEvents()
        Loop

        Return False
    End Function

    ' Riceve un messaggio in dataReceived
    Public Function RiceviMsg() As String
        Dim Msg As String

        Msg = AspettaMessaggio()
        tmrMsg.Enabled = False
        Return Msg

    End Function

    ' Gestione della ricezione dalla porta seriale
    Private Sub OnTimerEvent(ByVal source As Object, ByVal e As EventArgs)
        If serialPort.IsOpen = False Then Exit Sub
        Try
            ' Text is appended, because one frame can span several 30 ms ticks.
            dataReceived += serialPort.ReadExisting
        Catch
            tmrLettura.Enabled = False
            MsgBox("error")
        End Try

        ' Se trova il carattere di EOT elimina i caratteri di controllo dalla stringa
        ' e segnala la ricezione della linea
        If dataReceived.Contains(EOT) Then
            tmrLettura.Enabled = False
            msgRicevuto = True

            ' Each complete frame is acknowledged with ACK unless TrasmissioneInterrotta is set.
            If TrasmissioneInterrotta = False Then
                Try
                    serialPort.Write(ACK)
                Catch
                    tmrLettura.Enabled = False
                    MsgBox("error")
                End Try
            End If

            ' The EOT is stripped only when it is the last character, and the STX only when it is
            ' the first.
            If dataReceived.EndsWith(EOT) Then
                dataReceived = dataReceived.Remove(dataReceived.Length - 1, 1)
            End If

            If dataReceived.StartsWith(STX) Then
                dataReceived = dataReceived.Remove(0, 1)
            End If
        End If

        ' Se arriva l'ACK segnala la trasmissione effettuata
        If dataReceived.StartsWith(ACK) Then
            dataReceived = dataReceived.Remove(0, 1)
            ackRicevuto = True
            tmrLettura.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Turning itself off on the first tick makes tmrMsg a single 2 s timeout.
    ''' </summary>
    Private Sub OnTimerMsgEvent(ByVal source As Object, ByVal e As EventArgs)
        tmrMsg.Enabled = False
    End Sub

    ' Notifica di un errore
    Private Sub SegnalaErrore(messaggio As String)
        MsgBox(messaggio, MsgBoxStyle.Information, "Attenzione!")
    End Sub

    ' Proprietà per la gestione del numero di reparti e dei plu
    Property MaxReparti() As Integer
        Get
            Return maxRep
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property MaxArticoli() As Integer
        Get
            Return maxArt
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property Matricola() As String
        Get
            Return matricolaECR
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ' Elabora la matricola ECR ricevuta dall'RS 232
    Private Sub ElaboraMatricola()
        Dim MessaggioDecript() As Byte
        Dim MessaggioCript() As Byte
        Dim oCript As New Criptazione.Cript()
        Dim i As Byte
        Dim campiMatricola() As String
        Dim campiRevisione() As String
        Dim chiave(15) As Byte
        Dim ascii As New System.Text.ASCIIEncoding
        Dim matricolaHex As New StringBuilder
        Dim dataHex As New StringBuilder

        ' Field 1 of the serial-number frame is the serial number. Field 2, from its third
        ' character, gives eight characters of date; if it is too short, dataECR becomes eight
        ' spaces.
        If msgMatricola <> "" Then
            campiMatricola = Split(msgMatricola, ";")

            matricolaECR = campiMatricola(1)

            Try
                dataECR = campiMatricola(2).Substring(2, 8)
            Catch
                dataECR = "        "
            End Try

            If matricolaECR.Length >= 2 Then
                ' The two-letter prefix selects the department and item limits. Any other prefix
                ' leaves maxRep and maxArt as they were.
                Select Case matricolaECR.Substring(0, 2)
                    ' Registratore di cassa
                    Case "LE", "SM"
                        maxRep = 20
                        maxArt = 1000
                        ' Registratore fiscale
                    Case "SF"
                        maxRep = 40
                        maxArt = 5000
                        ' Personale
                    Case "EP"
                        maxRep = 20
                        maxArt = 2500
                        ' Carta telematica
                    Case "CT"
                        maxRep = 40
                        maxArt = 5000
                End Select
            End If

            If matricolaECR <> "" Then
                ' Cripta la matricola per la successiva SERBAT
                MessaggioDecript = ascii.GetBytes(matricolaECR.Substring(3, 8))
                MessaggioCript = oCript.Cripta(MessaggioDecript, chiave)
                For i = 0 To 7
                    matricolaHex.Append(MessaggioCript(i).ToString("X2"))
                Next
                matricolaCript = matricolaHex.ToString

                ' Cripto la data per la successiva SERBAT
                MessaggioDecript = ascii.GetBytes(dataECR)
                MessaggioCript = oCript.Cripta(MessaggioDecript, chiave)
                For i = 0 To 7
                    dataHex.Append(MessaggioCript(i).ToString("X2"))
                Next
                dataCript = dataHex.ToString
            End If
        End If

        If msgRevisione <> "" Then
            campiRevisione = Split(msgRevisione, ";")
            ' Field 1 is the software revision. Its characters 4 to 7, with "#" turned to "0", are
            ' read by Val into revApp; e.g. "abcd1#2#" gives "1020", so 1020. Field 2 equal to "S"
            ' sets oldHW.
            revSW = campiRevisione(1)
            revApp = Val(Replace(revSW.Substring(4, 4), "#", "0"))

            oldHW = False
            If campiRevisione(2).Length > 0 Then
                If campiRevisione(2) = "S" Then oldHW = True
            End If
        End If
    End Sub
End Class
