' Turns the semicolon-separated records received from the device into the objects of cfg, and
' starts a configuration transfer towards it. Timer1_Tick drains MyDatiRx from the shared pointer
' pntMyDatiRx and picks a handler from the first field. Most handlers create a fresh object in a
' cfg array and let an Aggiorna* helper copy fields into it by position. The order of records
' matters, because the RV record sets revApp and ModelloSelezionato flags that later MS records
' and features depend on. Trasmissione runs the checks, opens the port, sends the XL command and
' hands over to TrasferisciDati.
Imports System.IO
Partial Public Class frmMain

    ''' <summary>
    ''' Each tick handles every record collected since the previous tick, shows a short description
    ''' of the last one in lblUltimoRecord and moves the progress bar.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Short
        Dim sing() As String
        Dim testo As String

        If cfg Is Nothing Then cfg = New ConfigurazioneECR 'classe che gestisce la configurazione

        ' pntMyDatiRx keeps its value between ticks, so each tick resumes at the first record not
        ' yet handled.
        While MyDatiRx.Count >= pntMyDatiRx '-----------------------------------------------------------------------------

            sing = Split(MyDatiRx(pntMyDatiRx), ";")

            ' The pointer moves on before the record is parsed, so a record whose parsing throws
            ' is not handled again on a later tick.
            pntMyDatiRx += 1 'punta al prossimo record

            testo = ""

            ' Tags not listed here leave testo empty. MS, VR, FR, RV and keyboard records are
            ' handled by the blocks after this Select, so one record can pass through more than
            ' one block.
            Select Case sing(0)
                Case "HE"
                    ' Indexes arrive 1-based: "HE;3;..." fills slot 2. A non-numeric index gives
                    ' Val 0, so i becomes -1.
                    i = Val(sing(1)) - 1
                    cfg.Intestazione(i) = New Intestazione
                    AggiornaIntestazione(cfg.Intestazione(i), sing)
                    testo = "Riga intestazione: " & sing(1) & " - " & sing(3)

                Case "TR"
                    ' The long form carries the slot number in the third field. Slots outside
                    ' cfg.Cortesia are skipped, but the status text is still set.
                    If sing.Length > 2 Then
                        i = Val(sing(2)) - 1
                        If i >= 0 And i < cfg.Cortesia.Length Then
                            cfg.Cortesia(i) = New Cortesia
                            AggiornaCortesia(cfg.Cortesia(i), sing)
                        End If
                        testo = "Messaggio di cortesia - " & sing(1)
                    Else
                        ' The short form has no slot or mode field, so it always goes to slot 0.
                        ' It is enabled here because AggiornaCortesia sets Abilitata only when a
                        ' mode field is present.
                        cfg.Cortesia(0) = New Cortesia
                        AggiornaCortesia(cfg.Cortesia(0), sing)
                        cfg.Cortesia(0).Abilitata = True
                        testo = "Messaggio di cortesia - " & sing(1)
                    End If

                Case "RP"
                    i = Val(sing(1)) - 1
                    cfg.Reparti(i) = New Reparto
                    AggiornaReparto(cfg.Reparti(i), sing)
                    testo = "Reparto: " & sing(1) & " " & sing(2)

                Case "CN"
                    i = Val(sing(1)) - 1
                    cfg.Clienti(i) = New Clienti
                    AggiornaClienti(cfg.Clienti(i), sing)
                    testo = "Cliente: " & sing(1) & " " & sing(2)

                Case "RS"
                    i = Val(sing(1)) - 1
                    ' When serialP.txClienti is True, the RS lines are added to the client object
                    ' already filled by its CN record. Otherwise a fresh object holds only these
                    ' lines.
                    If serialP.txClienti = False Then cfg.Clienti(i) = New Clienti
                    AggiornaClientiRS(cfg.Clienti(i), sing)
                    testo = "Cliente: " & sing(1) & "                "

                Case "MD" 'modificatore
                    i = Val(sing(1)) - 1
                    cfg.Modificatori(i) = New Modificatori
                    AggiornaModificatori(cfg.Modificatori(i), sing)
                    testo = "Modificatore: " & sing(1) & " " & sing(2)

                Case "PG" 'modalità pagamento
                    i = Val(sing(1)) - 1
                    cfg.Pagamenti(i) = New Pagamenti
                    AggiornaPagamenti(cfg.Pagamenti(i), sing)
                    testo = "Pagamento: " & sing(1) & " " & sing(2)

                Case "PL"
                    i = Val(sing(1)) - 1
                    cfg.Articoli(i) = New Articoli
                    AggiornaArticoli(cfg.Articoli(i), sing)
                    testo = "Articolo: " & sing(1) & " " & sing(2)

                Case "CS"
                    i = Val(sing(1)) - 1
                    cfg.Cassieri(i) = New Cassieri
                    AggiornaCassieri(cfg.Cassieri(i), sing)
                    testo = "Cassiere: " & sing(1) & " " & sing(2)

                Case "PZ"
                    Try
                        i = Val(sing(1)) - 1
                        ' The slot comes from the running counter indiceOpzione, not from the
                        ' received index, and this file never resets that counter. It grows only
                        ' after a successful store. Any exception, such as the counter passing the
                        ' end of the array, silently drops the record and leaves testo empty.
                        cfg.OpzioniGenerali(indiceOpzione) = New OpzioniGenerali
                        AggiornaOpzioni(cfg.OpzioniGenerali(indiceOpzione), sing)
                        indiceOpzione += 1
                        testo = "Opzione: " & indiceOpzione.ToString
                    Catch
                    End Try
                Case "IV"
                    i = Val(sing(1)) - 1
                    cfg.Iva(i) = New Iva
                    AggiornaIva(cfg.Iva(i), sing)
                    testo = "Aliquota iva: " & sing(1) & " " & sing(2)

                ' VR data is stored in the block after the keyboard records, which also overwrites
                ' this status text.
                Case "VR"
                    i = Val(sing(1)) - 1
                    testo = "Varie: " & sing(1)

                Case "AU"
                    i = Val(sing(1)) - 1
                    cfg.Autorizzazioni(i) = New Autorizzazioni
                    testo = "Autorizzazione: " & sing(1)
                    AggiornaAutorizzazioni(cfg.Autorizzazioni(i), sing)

            End Select

            'gestione dei messaggi pubblicitari
            If ModelloSelezionato.MessaggioPubblicitario AndAlso sing(0) = "MS" Then
                i = Val(sing(1)) - 1
                ' The record numbered 99 is special: it carries the four time values kept in
                ' cfg.MesPubOre and sets no status text. Numbers 1 to 98 fill cfg.MesPub slots 0
                ' to 97.
                If i = 98 Then
                    cfg.MesPubOre(0) = sing(2)
                    cfg.MesPubOre(1) = sing(3)
                    cfg.MesPubOre(2) = sing(4)
                    cfg.MesPubOre(3) = sing(5)
                Else
                    cfg.MesPub(i) = New MesPub
                    AggiornaMesPub(cfg.MesPub(i), sing)
                    testo = "Messaggio Pubblicitario " & sing(1) & " " & sing(2)
                End If
            End If

            ' Keyboard records are ignored unless the selected model supports keyboard
            ' configuration. KB, K2 and K6 fill three separate layouts, each with its own parallel
            ' tasti array.
            If ModelloSelezionato.ConfigurazioneTastiera Then
                Select Case sing(0)
                    Case "KB"
                        i = Val(sing(1)) - 1
                        cfg.Tastiera(i) = New Tastiera
                        AggiornaTastiera(cfg.Tastiera(i), sing)
                        tasti(i) = New TipoTasto
                        ' ElaboraTastoDaEcr turns the raw key value just stored by
                        ' AggiornaTastiera into a TipoTasto. Its Descrizione then replaces the
                        ' configuration's description.
                        tasti(i) = ElaboraTastoDaEcr(cfg.Tastiera(i).Tasto)
                        cfg.Tastiera(i).Descrizione = tasti(i).Descrizione 'in descrizione viene passato il nome della funzione
                        testo = "Tasto: " & sing(1) & " " & sing(2) 'funzionalita che deve corrispondere al tasto
                    Case "K2"
                        i = Val(sing(1)) - 1
                        cfg.Tastiera24(i) = New Tastiera
                        AggiornaTastiera(cfg.Tastiera24(i), sing)
                        tasti24(i) = New TipoTasto
                        tasti24(i) = ElaboraTastoDaEcr(cfg.Tastiera24(i).Tasto)
                        cfg.Tastiera24(i).Descrizione = tasti24(i).Descrizione 'in descrizione viene passato il nome della funzione
                        testo = "Tasto: " & sing(1) & " " & sing(2) 'funzionalita che deve corrispondere al tasto
                    Case "K6"
                        i = Val(sing(1)) - 1
                        cfg.Tastiera60(i) = New Tastiera
                        AggiornaTastiera(cfg.Tastiera60(i), sing)
                        tasti60(i) = New TipoTasto
                        tasti60(i) = ElaboraTastoDaEcr(cfg.Tastiera60(i).Tasto)
                        cfg.Tastiera60(i).Descrizione = tasti60(i).Descrizione 'in descrizione viene passato il nome della funzione
                        testo = "Tasto: " & sing(1) & " " & sing(2) 'funzionalita che deve corrispondere al tasto
                End Select
            End If

            If sing(0) = "VR" Then  'opzioni varie
                ' Unlike the other tags, this index is not decremented. 1 means automatic reset
                ' (flag "S", mode, hours, minutes) and 2 means automatic shutdown. Any other value
                ' changes only the status text.
                i = Val(sing(1))
                If i = 1 Then
                    cfg.azzeramentoAutomatico.abilitato = (sing(2) = "S")
                    cfg.azzeramentoAutomatico.modalità = sing(3)
                    cfg.azzeramentoAutomatico.ore = sing(4)
                    cfg.azzeramentoAutomatico.minuti = sing(5)
                End If
                If i = 2 Then
                    cfg.spegnimentoAutomatico.modalita = sing(2)
                    cfg.spegnimentoAutomatico.tempo = sing(3)
                    ' SMARTY sends two extra fields. Firmware that omits them throws on the
                    ' index, which is caught, and the previous values are kept.
                    If cfg.Modello = DatiModelli.SMARTY Then
                        Try
                            cfg.spegnimentoAutomatico.illuminazione = sing(4)
                            cfg.spegnimentoAutomatico.tempo_ill = sing(5)
                        Catch
                            'vecchia versione firmware (non c'è spegnimento per il modello 4)
                        End Try
                    End If
                End If
                testo = "Opzioni Varie: " & sing(1)
            End If

            If sing(0) = "FR" Then  'opzioni fattura
                ' Here too the index is used as received. 1 means document type and number, 2
                ' means invoice layout and 3 means receipt layout.
                i = Val(sing(1))
                If i = 1 Then  'tipo documento
                    cfg.tipoStampanteEsterna = sing(2)
                    ' With late binding, a numeric string plus 1 is added as a number, so a
                    ' received "41" is stored as 42.
                    cfg.fattura.numero = sing(3) + 1
                    cfg.fattura.numAlfa = sing(4)
                End If
                If i = 2 Then  'configurazione fattura
                    cfg.fattura.stampaIntestazione = (sing(2) = "S")
                    cfg.fattura.doppiaCopia = (sing(3) = "S")
                    cfg.fattura.richiestaFruitore = (sing(4) = "S")
                    cfg.fattura.iniHeader = sing(5)
                    cfg.fattura.iniCliente = sing(6)
                    cfg.fattura.iniData = sing(7)
                    cfg.fattura.iniItem = sing(8)
                    cfg.fattura.fineItem = sing(9)
                    cfg.fattura.iniDetIva = sing(10)
                End If
                If i = 3 Then  'configurazione ricevuta fiscale
                    cfg.ricevuta.stampaIntestazione = (sing(2) = "S")
                    cfg.ricevuta.doppiaCopia = (sing(3) = "S")
                    cfg.ricevuta.iniHeader = sing(4)
                    cfg.ricevuta.iniItem = sing(5)
                    cfg.ricevuta.fineItem = sing(6)
                    cfg.ricevuta.iniDetIva = sing(7)
                End If
                testo = "Opzioni Fattura: " & sing(1)
            End If

            'aggiorna revisione software
            '----------------------------------------------------
            If sing(0) = "RV" Then
                ' revApp is also read by AggiornaMesPub. MS records processed before this RV
                ' record are therefore checked against whatever revApp held before.
                revSW = sing(1)
                ' Characters five to eight are taken, with '#' read as '0'. For example, "#213"
                ' becomes "0213" and then 213. A revision shorter than eight characters makes
                ' Substring throw.
                revApp = Val(Replace(revSW.Substring(4, 4), "#", "0"))
                'se il modello è 3 e il software è più vecchio di 213 non esiste il nuovo disegno 2
                If ModelloSelezionato.Modello = DatiModelli.ONE And revApp < 213 Then
                    ModelloSelezionato.NewDisegno2 = False
                    ModelloSelezionato.Sequenza720 = False
                End If

                ' Any value other than "S" clears NuovoHardware.
                If sing(2) = "S" Then
                    ModelloSelezionato.NuovoHardware = True
                Else
                    ModelloSelezionato.NuovoHardware = False
                End If
            End If
            '----------------------------------------------------

            lblUltimoRecord.Text = "Ricezione:  " & testo 'ultima vice ricevuta

            'barra di progresso
            If numMessaggi < progressBar1.Maximum Then progressBar1.Value = numMessaggi

        End While '-----------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Fields by position: 2 description, 3 price, 4 VAT, 5 single flag, 6 and 7 limits, 8
    ''' discount, then optional flags and the second price. The first five fields are read
    ''' unguarded, so a shorter record throws back into Timer1_Tick.
    ''' </summary>
    Private Sub AggiornaReparto(ByRef obj As Reparto, ByVal sing() As String)
        'aggiunge record ricevuto a configurazione ecr

        obj.Descrizione = sing(2)
        obj.Prezzo = sing(3)
        obj.Iva = sing(4)
        If sing(5) = "S" Then obj.Singolo = True
        ' If the limit or discount fields are missing, the fields after the first missing one keep
        ' the defaults of the new object.
        Try
            obj.Min = rxMinMax(sing(6))
            obj.Max = rxMinMax(sing(7))
            obj.Sconto = sing(8)
        Catch

        End Try
        ' Later fields are read only when the record is long enough, so shorter records keep the
        ' defaults of the new object.
        If sing.Length > 10 Then
            If sing(9) = "S" Then obj.TallonSingolo = True
            If sing(10) = "S" Then obj.TallonCumulativo = True
        End If
        If sing.Length > 12 Then obj.Prezzo2 = sing(11)

        If sing.Length > 13 AndAlso sing(12) = "S" Then
            obj.DoppiaAltezza = True
        End If
    End Sub

    ''' <summary>
    ''' The description is required. The remaining fields stop at the first missing one without
    ''' raising an error.
    ''' </summary>
    Private Sub AggiornaClienti(ByRef obj As Clienti, ByVal sing() As String)
        obj.Descrizione = sing(2)
        Try
            obj.Max = rxMinMax(sing(3))
            obj.PIva = sing(4)
            obj.CF = sing(5)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Fills the three extra client lines. A record with fewer lines keeps those it has.
    ''' </summary>
    Private Sub AggiornaClientiRS(ByRef obj As Clienti, ByVal sing() As String)
        Try
            obj.Riga1 = sing(2)
            obj.Riga2 = sing(3)
            obj.Riga3 = sing(4)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Every field is read without a length check, so a record with fewer than six fields throws
    ''' back into Timer1_Tick.
    ''' </summary>
    Private Sub AggiornaModificatori(ByRef obj As Modificatori, ByVal sing() As String)
        obj.Descrizione = sing(2)
        If sing(3) = "S" Then obj.Autorizzazione = True
        obj.Valore = sing(4)
        obj.Max = sing(5)
    End Sub

    ''' <summary>
    ''' Expects at least thirteen fields. Flags are only ever set to True, which relies on the
    ''' object being new.
    ''' </summary>
    Private Sub AggiornaPagamenti(ByRef obj As Pagamenti, ByVal sing() As String)
        obj.Descrizione = sing(2)
        If sing(3) = "S" Then obj.Autorizzazione = True
        If sing(4) = "S" Then obj.VuoleSubt = True
        If sing(5) = "S" Then obj.ApreCassetto = True
        obj.MaxImporto = rxMinMax(sing(6))
        obj.MaxResto = rxMinMax(sing(7))
        obj.QualeResto = sing(8)
        If sing(9) = "S" Then obj.Credito = True
        If sing(10) = "S" Then obj.DivietoResto = True
        If sing(11) = "S" Then obj.BuoniMensa = True
        obj.DescrBuoniMensa = sing(12)
    End Sub

    Private Sub AggiornaArticoli(ByRef obj As Articoli, ByVal sing() As String)
        obj.Descrizione = sing(2)
        obj.Reparto = sing(3)
        obj.Prezzo = sing(4)
        ' The code is stored only when it is non-empty and does not start with Chr(17). Otherwise
        ' it keeps its default.
        If sing(5).Length > 0 AndAlso sing(5).Substring(0, 1) <> Chr(17) Then
            obj.Codice = sing(5)
        End If
        If sing.Length > 7 Then
            obj.Prezzo2 = sing(6)
        End If
    End Sub

    Private Sub AggiornaCassieri(ByRef obj As Cassieri, ByVal sing() As String)
        obj.Descrizione = sing(2)
        ' Unlike the other helpers, this one writes the flag in both cases.
        If sing(3) = "S" Then obj.Abilitato = True Else obj.Abilitato = False
        obj.Codice = sing(4)
    End Sub

    Private Sub AggiornaIntestazione(ByRef obj As Intestazione, ByVal sing() As String)
        obj.Modalita = sing(2)
        obj.Descrizione = sing(3)
        ' Only modes "N" and "D" enable the line, and "D" also sets double height. Any other mode
        ' leaves the line disabled.
        If obj.Modalita = "N" Then obj.Abilitata = True
        If obj.Modalita = "D" Then obj.Abilitata = True : obj.DoppiaAltezza = True
    End Sub

    ''' <summary>
    ''' The second field is stored as the message in both the short and the long TR form. The mode
    ''' is read only from the long form.
    ''' </summary>
    Private Sub AggiornaCortesia(ByRef obj As Cortesia, ByVal sing() As String)
        'vecchia versione senza modalità

        obj.Messaggio = sing(1)
        If sing.Length > 3 Then
            obj.Modalita = sing(3)
            If obj.Modalita = "N" Then obj.Abilitata = True
            If obj.Modalita = "D" Then obj.Abilitata = True : obj.DoppiaAltezza = True
        End If
    End Sub

    Private Sub AggiornaOpzioni(ByRef obj As OpzioniGenerali, ByVal sing() As String)
        ' The index is stored as received, even though Timer1_Tick chooses the slot with its own
        ' counter.
        obj.Indice = sing(1)
        If sing(2) = "S" Then obj.Valore = True
    End Sub

    Private Sub AggiornaAutorizzazioni(ByRef obj As Autorizzazioni, ByVal sing() As String)
        obj.Indice = sing(1)
        If sing(2) = "S" Then obj.Abilitato = True
        obj.Codice = sing(3)
    End Sub

    Private Sub AggiornaIva(ByRef obj As Iva, ByVal sing() As String)
        obj.Descrizione = sing(2)
        obj.Valore = sing(3)
    End Sub

    ''' <summary>
    ''' The automatic-start flag is read only when revApp is above 182. Missing fields are
    ''' swallowed, so the code is kept even if the flag is absent.
    ''' </summary>
    Private Sub AggiornaMesPub(ByRef obj As MesPub, ByVal sing() As String)
        Try
            obj.Codice = sing(2)
            If revApp > 182 Then
                If sing(3) = "S" Then obj.AvvioAutomatico = True
            End If
        Catch
        End Try
    End Sub

    Private Sub AggiornaTastiera(ByRef obj As Tastiera, ByVal sing() As String)
        ' For example, "KB;5;..." gives the index "TASTO 5".
        obj.Indice = "TASTO " & sing(1)
        obj.Tasto = sing(2)
    End Sub

    ''' <summary>
    ''' Sends the chosen configuration file, or the temporary file after the user confirms, and
    ''' starts the transfer. When no file was chosen, fileTemporaneo becomes the selected file,
    ''' unless an earlier check exits the method first.
    ''' </summary>
    Public Sub Trasmissione()
        Dim risposta As MsgBoxResult
        Dim comando As String

        If fileSelezionato = "" Then
            If Not File.Exists(fileTemporaneo) Then
                MsgBox("Il file " & fileTemporaneo & "  non esiste.")
                Exit Sub
            End If
            risposta = MsgBox("Non è stato selezionato alcun file. Trasferire il file 'Configurazione.xml' ?", MsgBoxStyle.YesNo)
            If risposta = MsgBoxResult.No Then Exit Sub
        End If

        ' A True result from ApriConfigurazione aborts. By contrast, ControllaConfigurazione must
        ' return True for the transfer to go ahead.
        If ApriConfigurazione() Then Exit Sub
        If ControllaConfigurazione() Then

            '----------------------------------------------------
            'apre la al porta seriale
            progressBar1.Maximum = NumeroRecord(False)
            ' These set the range that Timer1_Tick uses when it moves the progress bar.
            numMessaggi = 0

            ' Nothing is sent if the port cannot be opened, and the method waits 200 ms after
            ' opening it before the first command.
            If OpenCom2(1) = False Then Exit Sub
            Threading.Thread.Sleep(200)

            ' The command is "XL" followed by matricolaCript and REV_BELVETO. TrasferisciDati runs
            ' only if com.Trasmetti reports success.
            comando = "XL" & matricolaCript & REV_BELVETO
            If com.Trasmetti(comando) Then

                '------
                'avviene durante la ricezione
                TrasferisciDati()
            End If
        End If

        '---------------------------------------------------------
        If fileSelezionato = "" Then fileSelezionato = fileTemporaneo
        '---------------------------------------------------

    End Sub

End Class
