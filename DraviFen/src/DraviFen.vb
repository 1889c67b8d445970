' Command-line tool that exchanges article records with a cash register over a serial port, either
' downloading them into a text file or uploading them from one. Main parses options, opens the
' port and sends OP, then reads back the serial-number and revision messages. ElaboraMatricola
' turns these into model limits and the encrypted token that every later X command carries.
' Trasmetti frames each command between STX and EOT and polls for an ACK or a framed reply, with
' up to three attempts. Every fatal condition goes through SegnalaErrore, which ends the process.
Imports System.Text

Partial Module DraviFen

    ''' <summary>
    ''' The single port is shared by Main, Trasmetti and both poller classes; it is opened once in
    ''' Main and left open until the process exits.
    ''' </summary>
    Dim sp As New System.IO.Ports.SerialPort
    ''' <summary>
    ''' Incremented each time a waitMessage is constructed.
    ''' </summary>
    Dim count = 0
    ''' <summary>
    ''' Receive buffer for waitMessage, cleared in its constructor and grown by readMessaggio; it is
    ''' distinct from the field of the same name in waitACK.
    ''' </summary>
    Dim dataReceived As String
    Dim matricolaECR As String
    Dim msgMatricola As String
    Dim msgRevisione As String
    ''' <summary>
    ''' Holds sixteen hex characters produced by ElaboraMatricola, inserted right after the
    ''' two-letter code in the XP, XM, XT and XD commands.
    ''' </summary>
    Dim dataCript As String
    Dim dataECR As String
    Dim msgPLU As String
    ''' <summary>
    ''' Set from the serial-number prefix; both limits stay zero when the prefix is not recognised.
    ''' </summary>
    Dim maxArticoli As Integer
    Dim maxReparti As Integer
    Dim cartellaLavoro As String
    Dim comando As String

    ''' <summary>
    ''' Built when the module starts, so its constructor has already run once and cleared
    ''' dataReceived.
    ''' </summary>
    Dim msgChecker As New waitMessage

    ' Opzioni
    Dim fileArticoli = "Articoli.txt"
    Dim portaSeriale = "COM1"
    Dim baudRate = "9600"
    ''' <summary>
    ''' Becomes "S" when /Z is given; it is sent after SEP at the end of XM and XT commands.
    ''' </summary>
    Dim flagAzzeramento = "N"
    Dim flagRxConf = False
    Dim flagRxMov = False

    Public Sub Main()
        If My.Application.CommandLineArgs.Count = 0 Then
            StampaHelpComandi()
            Environment.Exit(-1)
        End If

        Console.WindowHeight = 10
        Console.WriteLine("DraviFen - Comunicazione con registratori di cassa WELVAZA " + String.Format("Versione {0}", My.Application.Info.Version.ToString))

        ' These switches are matched as whole, case-sensitive arguments, while P:, B: and F: below
        ' are matched by prefix.
        If My.Application.CommandLineArgs.IndexOf("/Z") > 0 Then flagAzzeramento = "S"
        If My.Application.CommandLineArgs.IndexOf("/C") > 0 Then flagRxConf = True
        If My.Application.CommandLineArgs.IndexOf("/M") > 0 Then flagRxMov = True

        For i = 0 To My.Application.CommandLineArgs.Count - 1
            Dim opzione As String
            opzione = My.Application.CommandLineArgs.Item(i)
            ' A leading - or / is stripped, so -P:COM2 and /P:COM2 both set the port.
            If opzione.StartsWith("-") Or opzione.StartsWith("/") Then opzione = opzione.Substring(1)
            If opzione.StartsWith("P:") Then portaSeriale = opzione.Substring(2)
            If opzione.StartsWith("B:") Then baudRate = opzione.Substring(2)
            If opzione.StartsWith("F:") Then fileArticoli = opzione.Substring(2)
        Next i

        cartellaLavoro = "C:"
        ' The option gives a file name relative to C:\, so Articoli.txt becomes C:\Articoli.txt.
        fileArticoli = cartellaLavoro & "\" & fileArticoli

        Dim velocita() As String = New String() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"}

        ' The check compares strings, so 9600 passes but 09600 is rejected.
        If Not velocita.Contains(baudRate) Then
            SegnalaErrore(String.Format("Valore baud rate errato: {0}", baudRate))
        End If

        sp.PortName = portaSeriale
        ' Assigning the validated string relies on implicit conversion to Integer.
        sp.BaudRate = baudRate

        Try
            sp.Open()
            ' Discards anything already buffered so that the first reply read belongs to OP.
            sp.ReadExisting()
        Catch
            SegnalaErrore(Err.Description)
        End Try

        ' Elaborazione parametri di default
        Dim ris As Integer

        ' OP opens the session; Trasmetti returns 0 only when the register answers with ACK.
        ris = Trasmetti("OP")

        If ris = 0 Then
            msgMatricola = ""
            msgRevisione = ""

            ' Attesa arrivo matricola
            msgMatricola = AspettaMessaggio()

            ' The revision is awaited only if a serial-number message arrived; an empty result
            ' from either call stops the program.
            If msgMatricola <> "" Then
                ' Attesa arrivo revisione
                msgRevisione = AspettaMessaggio()
            End If

            If msgMatricola = "" Or msgRevisione = "" Then
                SegnalaErrore("Problemi di collegamento con la cassa")
            End If

            ' Must run before /R or /T, since both build commands from dataCript and /T checks
            ' records against the limits set here.
            ElaboraMatricola()

            ' When /R, /T and /CLEAR are given together they run in this order, so a download
            ' rewrites the file before an upload reads it.
            If My.Application.CommandLineArgs.IndexOf("/R") > 0 Then
                RicezioneArticoli()
            End If

            If My.Application.CommandLineArgs.IndexOf("/T") > 0 Then
                TrasmissioneArticoli()
            End If

            If My.Application.CommandLineArgs.IndexOf("/CLEAR") > 0 Then
                ' The result of DL is not checked.
                Trasmetti("DL")
            End If

            ' Rimozione della cassa dal monitoraggio
            ris = Trasmetti("CL")
            ' Ends at once: under Mono a plain return from Main can wait up to a minute for an
            ' idle thread-pool thread that the timers used.
            Environment.Exit(0)

        Else

            ' Reached when OP gets no ACK.
            SegnalaErrore("Errore nel collegamento con la cassa:" + vbCrLf + vbCrLf + "-Verificare impostazione parametri porta seriale" + vbCrLf + "-Controllare lo stato della cassa" + vbCrLf + "-Eseguire nella cassa la sequenza 720 MENU")

        End If
    End Sub

    ''' <summary>
    ''' Uploads each line of fileArticoli as a PL command after normalising its fields to the widths
    ''' the register expects. The first command that is not acknowledged stops the upload, and an
    ''' out-of-range index or department ends the program.
    ''' </summary>
    Private Sub TrasmissioneArticoli()
        Dim myLine As String
        Dim miaSplit() As String
        Dim w As System.IO.StreamReader
        Dim buffer As String
        Dim msg As String
        Dim ris As Integer

        myLine = ""

        If System.IO.File.Exists(fileArticoli) Then

            ' Richiesta autorizzazione trasmissione
            msg = "XP" & dataCript & REV_BELVETO

            ' XP asks permission to send; its return value is not inspected, though an ER reply
            ' still ends the program inside Trasmetti.
            ris = Trasmetti(msg)

            w = New System.IO.StreamReader(fileArticoli.ToString)

            Do
                myLine = w.ReadLine()
                If IsNothing(myLine) Then
                    Exit Do
                End If

                Console.Clear()
                Console.SetCursorPosition(0, 2)
                Console.Write(myLine)

                ' Field 0 holds the PLU tag and is not sent; fields 1 to 6 are index, description,
                ' department, price, code and enable flag.
                miaSplit = Split(myLine, SEP)

                '' Validazione campi
                ' Indice
                If miaSplit(1) > maxArticoli Or miaSplit(1) = 0 Then
                    ' The index string is compared numerically through late-bound conversion; zero
                    ' or anything above maxArticoli ends the program.
                    SegnalaErrore("Il modello collegato gestisce al massimo " + maxArticoli.ToString + " Articoli")
                End If

                ' descrizione
                If miaSplit(2).Length < LUNGHEZZA_DESCRIZIONE Then
                    ' The description is forced to exactly 16 characters: "Pane" gets 12 trailing
                    ' spaces, and longer text is cut.
                    miaSplit(2) = miaSplit(2).PadRight(LUNGHEZZA_DESCRIZIONE)
                End If
                If miaSplit(2).Length > LUNGHEZZA_DESCRIZIONE Then
                    miaSplit(2) = miaSplit(2).Substring(0, LUNGHEZZA_DESCRIZIONE)
                End If

                ' reparto 
                If miaSplit(3) = 0 Or miaSplit(3) > maxReparti Then
                    ' The department must lie between 1 and maxReparti.
                    SegnalaErrore("Il modello collegato gestisce al massimo " + maxReparti.ToString + " Reparti")
                End If

                ' Prezzo
                miaSplit(4) = miaSplit(4).Replace(",", "")
                ' Both decimal marks are removed, so "12,50" and "12.50" are each sent as "1250".
                miaSplit(4) = miaSplit(4).Replace(".", "")
                ' A price longer than seven digits, or one that does not parse, is sent as 0
                ' rather than stopping the upload.
                If miaSplit(4).Length > 7 Or Not IsNumeric(miaSplit(4)) Then
                    miaSplit(4) = "0"
                End If

                ' Codice articolo
                If miaSplit(5).Length > LUNGHEZZA_CODICE Then
                    ' The code is forced to exactly 13 characters, either truncated or padded with
                    ' trailing spaces.
                    miaSplit(5) = miaSplit(5).Substring(0, LUNGHEZZA_CODICE)
                End If
                If miaSplit(5).Length < LUNGHEZZA_CODICE Then
                    miaSplit(5) = miaSplit(5).PadRight(LUNGHEZZA_CODICE)
                End If

                ' Flag abilitazione

                buffer = "PL;" & miaSplit(1) & ";" & miaSplit(2) & ";" & miaSplit(3) & ";" & miaSplit(4) & ";" & miaSplit(5) & ";" & miaSplit(6)

                ' Any result other than ACK stops the loop, and the remaining lines are not sent.
                ris = Trasmetti(buffer)

                If ris <> 0 Then
                    Exit Do
                End If
            Loop Until IsNothing(myLine)

        Else
            SegnalaErrore(String.Format("Il file {0} non esiste.", fileArticoli))
        End If
    End Sub

    ''' <summary>
    ''' Chooses the download command from the /M and /C switches, then writes each record the
    ''' register sends to fileArticoli, prefixed with PLU;. It stops on an FD message or an empty
    ''' read.
    ''' </summary>
    Private Sub RicezioneArticoli()

        Dim miaSplit() As String
        Dim lineaMsg As String
        Dim contArticoli As Integer
        Dim w As System.IO.StreamWriter

        lineaMsg = ""

        ' Preparazione comando

        If flagRxMov And flagRxConf = False Then
            ' /M alone requests movement data, with the reset flag appended.
            comando = "XM" & dataCript & REV_BELVETO + SEP + flagAzzeramento
        End If

        If flagRxMov And flagRxConf Then
            ' /M together with /C requests configuration plus movement data.
            comando = "XT" & dataCript & REV_BELVETO + SEP + flagAzzeramento
        End If

        If flagRxMov = False And flagRxConf Then
            ' /C alone requests configuration only, with a fixed suffix in place of the reset
            ' flag.
            comando = "XD" & dataCript & REV_BELVETO & "0000001000000000"
        End If

        If flagRxMov = False And flagRxConf = False Then
            ' With neither switch given, the /M case is used and flagRxMov is set so that the loop
            ' below handles records the same way.
            comando = "XM" & dataCript & REV_BELVETO + SEP + flagAzzeramento
            flagRxMov = True
        End If

        ' The result is not checked; an ER reply still ends the program inside Trasmetti.
        Trasmetti(comando)

        ' Ricezione articoli
        contArticoli = 0
        ' CreateText replaces any existing file.
        w = System.IO.File.CreateText(fileArticoli)

        Do
            msgPLU = AspettaMessaggio()
            Console.Clear()
            Console.SetCursorPosition(0, 0)
            Console.Write("Articoli ricevuti: {0}", contArticoli.ToString)
            If msgPLU.Length > 0 Then
                If msgPLU.StartsWith("PL") Then
                    ' Substring(3) drops the two-letter tag and its separator. In the movement
                    ' modes the PL text is kept in lineaMsg rather than written, so the following
                    ' PT message can complete it.
                    lineaMsg = msgPLU.Substring(3)

                    ' Each PL record is written on its own line only in configuration-only mode.
                    If flagRxMov = False Then
                        'Scrivi
                        lineaMsg = msgPLU.Substring(3)
                        w.WriteLine("PLU;" & lineaMsg)
                        lineaMsg = ""
                        'Incrementa contatore
                        contArticoli = contArticoli + 1
                    End If
                End If
                If msgPLU.StartsWith("PT") Then
                    ' With /C, fields 2 and 3 of PT are appended directly after the text kept from
                    ' the preceding PL, giving one line with configuration and totals. Without /C,
                    ' the PT text minus its tag becomes the line.
                    miaSplit = Split(msgPLU, SEP)
                    If flagRxConf = True Then
                        lineaMsg = lineaMsg & miaSplit(2) & ";" & miaSplit(3)
                    Else
                        lineaMsg = msgPLU.Substring(3)
                    End If

                    'Scrivi
                    w.WriteLine("PLU;" & lineaMsg)
                    ' Clearing here keeps one record's PL text out of the next line.
                    lineaMsg = ""
                    'Incrementa contatore
                    contArticoli = contArticoli + 1
                End If
            Else
                ' An empty read ends the download just as FD would; the FD message itself matches
                ' neither tag and writes nothing.
                Exit Do
            End If
        Loop Until msgPLU.StartsWith("FD")

        w.Flush()
        w.Close()

    End Sub

    ''' <summary>
    ''' Sends a framed command and returns 0 on ACK or 1 otherwise. A timer, first firing after 80
    ''' ms and then every 20 ms, calls waitACK.readByte, which sets autoEvt on ACK or on a complete
    ''' framed reply. Each attempt waits up to 500 ms for that signal.
    ''' </summary>
    Private Function Trasmetti(ByVal buffer As String) As Integer
        Dim i As Integer
        Dim checkAckTx As New waitACK
        Dim autoEvt As New System.Threading.AutoResetEvent(False)
        Dim tmr As System.Threading.Timer

        ' Imposto il metodo da eseguire in tickCallBack
        Dim tickCallBack As New System.Threading.TimerCallback(AddressOf checkAckTx.readByte)

        ' Creo il Timer 
        tmr = New System.Threading.Timer(tickCallBack, autoEvt, 80, 20)

        For i = 1 To 3
            ' Each attempt resends the whole frame, so OP goes out as four characters: STX, O, P
            ' and EOT.
            sp.Write(STX & buffer & EOT)
            autoEvt.WaitOne(500, False)
            ' ackRicevuto stays True once set, so an ACK that arrives after a 500 ms wait still
            ' counts at the next check.
            If checkAckTx.ackRicevuto Then
                ' Remove the timer.
                tmr.Dispose()

                Return 0
            Else
                ' A reply other than ACK stops the retries so that it can be inspected below.
                If checkAckTx.dataReceived.Length > 0 Then
                    Exit For
                End If
            End If
        Next i

        ' Remove the timer.
        tmr.Dispose()

        ' A reply such as ER;3 is split on SEP. Codes 1 to 4 end the program with a message, and
        ' any other reply just returns 1.
        If checkAckTx.dataReceived.Length > 0 Then
            Dim miaSplit() As String

            miaSplit = Split(checkAckTx.dataReceived, SEP)

            If miaSplit(0) = "ER" Then
                ' Errore
                If miaSplit(1) = "1" Then
                    SegnalaErrore("La cassa non è azzerata!")
                End If
                If miaSplit(1) = "2" Then
                    SegnalaErrore("La cassa si trova in uno stato operativo!")
                End If
                If miaSplit(1) = "3" Then
                    SegnalaErrore("Password errata!")
                End If
                If miaSplit(1) = "4" Then
                    SegnalaErrore("Matricola ECR non valida!")
                End If
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Parses the serial-number message: field 1 is the register's serial number, and the eight
    ''' characters starting at position 2 of field 2 are taken as dataECR. The serial prefix selects
    ''' the limits, and the encrypted date becomes dataCript.
    ''' </summary>
    Private Sub ElaboraMatricola()
        Dim miaSplit() As String

        Dim bytesData() As Byte
        Dim criptata() As Byte
        Dim cript16Bytes As New Criptazione.Cript

        Dim encoding As New System.Text.ASCIIEncoding()
        Dim sCrypted As New StringBuilder()

        Dim key(15) As Byte


        If msgMatricola <> "" Then

            miaSplit = Split(msgMatricola, SEP)

            matricolaECR = miaSplit(1)
            Try
                dataECR = miaSplit(2).Substring(2, 8)
            Catch
                ' When field 2 is too short or missing, eight spaces are used, so encryption still
                ' receives eight bytes.
                dataECR = "        "
            End Try

            ' With an unrecognised prefix both limits stay zero, so TrasmissioneArticoli stops at
            ' its first line.
            Select Case matricolaECR.Substring(0, 2)
                Case "LE"
                    maxReparti = 20
                    maxArticoli = 1000
                Case "SM"
                    maxReparti = 20
                    maxArticoli = 1000
                Case "SF"
                    maxReparti = 40
                    maxArticoli = 5000
                Case "EP"
                    maxReparti = 20
                    maxArticoli = 5000
            End Select

            ' ASCII encoding gives one byte per character.
            bytesData = encoding.GetBytes(dataECR)
            criptata = cript16Bytes.Cripta(bytesData, key)

            ' Bytes cryptati
            Dim i As Byte

            ' Elaborio la stringa cryptata partendo dagli elementi di Bytes
            For i = 0 To 7

                ' Voglio stampare i bytes in esadecimale
                sCrypted.Append(criptata(i).ToString("X2"))

            Next i

            ' Eight bytes at two uppercase hex digits each give 16 characters; for example, a
            ' first byte of 10 starts the string with 0A.
            dataCript = sCrypted.ToString
        End If
    End Sub

    ''' <summary>
    ''' Shown when no arguments are given; it waits for Enter before Main exits with -1.
    ''' </summary>
    Private Sub StampaHelpComandi()

        Console.WindowWidth = 110
        Console.WindowHeight = 45
        Console.WriteLine("Programma DraviFen " + String.Format("Vers. {0}", My.Application.Info.Version.ToString))
        Console.WriteLine(vbCrLf)
        Console.WriteLine("DraviFen   /P:<porta> /B:<baud> /F:<file> /T /R /Z /C /M")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("<porta>  Porta seriale di comunicazione con la cassa (COM1, COM2, ....)")
        Console.WriteLine("<baud>   Baude rate (2400, 4800, 9600, 19200, 38400, 115200")
        Console.WriteLine("<file>   Nome file da trasmettere/ricevere")
        Console.WriteLine("/T       Trasmissione")
        Console.WriteLine("/R       Ricezione")
        Console.WriteLine("/Z       La cassa azzera totale e contatore plu dopo l'invio al PC")
        Console.WriteLine("/C       Ricezione dei dati di configurazione degli articoli")
        Console.WriteLine("/M       Ricezione dei dati contabili degli articoli")
        Console.WriteLine("/CLEAR   Cancella tutti gli articoli nella cassa")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("Esempio: Ricezione di tutti gli articoli movimentati con azzeramento dei totali")
        Console.WriteLine("         DraviFen /P:COM1 /B:9600 /F:Articoli.txt /R /M /Z")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("Esempio: Trasmissione alla cassa degli artcioli contenuti nel file articoli.txt")
        Console.WriteLine("         DraviFen /P:COM1 /B:9600 /F:Articoli.txt /T")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("Formato file con dati di configurazione:")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("         PLU;<indice>;<descrizione>;<reparto>;<prezzo>;<codice>;<flag abilitato>")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("Formato file con dati di configurazione e dati contabili:")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("         PLU;<indice>;<descrizione>;<reparto>;<prezzo>;<codice>;<flag abilitato>;<totale>;<contatore>")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("Formato file con dati contabili:")
        Console.WriteLine(vbCrLf)
        Console.WriteLine("         PLU;<indice>;<totale>;<contatore>")
        Console.WriteLine(vbCrLf)
        Console.WriteLine(vbCrLf)
        Console.WriteLine("(Premere un tasto per continuare)")
        Console.ReadLine()
    End Sub
    ''' <summary>
    ''' Shows the message, waits for Enter and exits with -1, so it never returns and callers need
    ''' no code after it.
    ''' </summary>
    Private Sub SegnalaErrore(ByVal messaggio As String)

        Console.WindowWidth = 80
        Console.WriteLine(vbCrLf)
        Console.WriteLine(messaggio)
        Console.WriteLine(vbCrLf)
        Console.WriteLine("(Premere un tasto per continuare)")
        Console.ReadLine()
        Environment.Exit(-1)
    End Sub

    ''' <summary>
    ''' Used by the price check. Nothing or an empty string gives False; any other text is parsed
    ''' with en-US rules and NumberStyles.Any, so "1250" passes.
    ''' </summary>
    Function IsNumeric(ByVal anyString As String) As Boolean
        If anyString Is Nothing Then
            anyString = ""
        End If

        If anyString.Length > 0 Then
            Dim dummyNum As Double = 0

            Dim cultInfo As New System.Globalization.CultureInfo("en-US", True)

            Return Double.TryParse(anyString, System.Globalization.NumberStyles.Any, cultInfo.NumberFormat, dummyNum)
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Per-call state for Trasmetti that collects bytes read on timer ticks until an ACK or a
    ''' complete framed reply arrives.
    ''' </summary>
    Public Class waitACK
        Public ackRicevuto As Boolean
        Public dataReceived As String
        Private byteRx As Byte

        Public Sub New()

            ackRicevuto = False
            dataReceived = ""

        End Sub

        ' Called by the System.Threading.Timer on every tick.
        Public Sub readByte(ByVal stateInfo As Object)
            Dim autoEvt As System.Threading.AutoResetEvent = _
                DirectCast(stateInfo, System.Threading.AutoResetEvent)

            ' Ticks can overlap when one is slow to start: one at a time reads, so a late tick
            ' sees the ACK that an earlier one took instead of waiting for a byte of its own.
            SyncLock Me
                If Not ackRicevuto Then

                    ' One byte is read per tick; bytes other than ACK accumulate until an EOT
                    ' closes the reply.
                    byteRx = CType(sp.ReadByte, Byte)

                    If byteRx = AscW(ACK) Then
                        ackRicevuto = True
                        autoEvt.Set()
                    Else
                        dataReceived = dataReceived + Chr(byteRx)
                        If byteRx = AscW(EOT) Then
                            ' The STX and EOT framing is stripped so that Trasmetti can split a
                            ' reply such as ER;n directly.
                            If dataReceived.EndsWith(EOT) Then
                                dataReceived = dataReceived.Remove(dataReceived.Length - 1, 1)
                            End If
                            If dataReceived.StartsWith(STX) Then
                                dataReceived = dataReceived.Remove(0, 1)
                            End If
                            autoEvt.Set()
                        End If
                    End If
                End If
            End SyncLock
        End Sub
    End Class
    ''' <summary>
    ''' Message poller that accumulates text into the module-level dataReceived rather than into a
    ''' field of its own.
    ''' </summary>
    Public Class waitMessage

        Public Sub New()

            dataReceived = ""
            count = count + 1
        End Sub

        ' Called on every poll of AspettaMessaggio.
        Public Sub readMessaggio(ByVal stateInfo As Object)
            Dim autoEvt As System.Threading.AutoResetEvent = _
                DirectCast(stateInfo, System.Threading.AutoResetEvent)


            ' ReadExisting appends whatever has arrived, so a single message may be completed over
            ' several polls.
            dataReceived = dataReceived + sp.ReadExisting

            If dataReceived.EndsWith(EOT) Then
                ' A message ending in EOT is acknowledged with ACK before the waiter is signalled;
                ' its framing is left in dataReceived.
                sp.Write(ACK)
                autoEvt.Set()
            End If

        End Sub
    End Class

End Module
