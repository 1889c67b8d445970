' Pushes the whole configuration held in cfg to the connected register as a sequence of text
' records, each made of TxCmd's prefix for a two-letter record type followed by
' semicolon-separated fields, and sent one at a time through com.Trasmetti. The model in
' ModelloSelezionato and the revisions in revSW and revApp decide which sections go out and which
' optional fields a record carries, and some serialP section flags are cleared for older revisions
' before any section reads them. Sections run in a fixed order, from general and invoice settings
' through headers, departments, payments, options, keyboards, items and customers, each gated by
' serialP flags. numMessaggi counts records sent and drives progressBar1, lblUltimoRecord shows
' the current record, and Application.DoEvents keeps the form repainting during the transfer. A
' failed send in any section that checks Trasmetti's result leaves at once, so the closing
' message, the progress reset and com.FineLD run only when no checked send fails.
Partial Public Class frmMain

    ''' <summary>
    ''' progressBar1.Maximum is read at the end but never set in this routine, so the caller has to
    ''' size it before the transfer starts.
    ''' </summary>
    Private Sub TrasferisciDati()
        ' i is a Short, so every loop bound below, whether a MAX_ constant or a maxRecord value,
        ' must stay within Short range; MaxRcd holds the record count for the option and
        ' authorization loops.
        Dim i, MaxRcd As Short
        ' Holds the item code text for the current PL record and is rebuilt for each item.
        Dim codice As String
        'carica le opzioni nell'array
        Call CaricaArrayOpzioniGenerali()
        'conteggio delle linee da trimettere.....
        numMessaggi = 0
        ' The revision checks below only ever turn serialP flags off, and nothing here turns them
        ' back on. Each reads a numeric field out of revSW with Val, which takes the leading
        ' digits and yields 0 for text that does not start with a number, so an unreadable field
        ' counts as older than every threshold.
        If ModelloSelezionato.Modello = DatiModelli.SMARTY Then
            ' SMARTY is tested here on a three-character field at offset 8, but below on a
            ' four-character field at offset 7. revSW must be at least 11 characters long for the
            ' SMARTY and ONE_LE reads, or Substring throws, and no handler surrounds this code.
            If Val(revSW.Substring(8, 3)) < 109 Then 'versione 1.09  ver.03
                serialP.txVarie = False
                serialP.txFattura = False
            End If
            ' On SMARTY from this version on, items are not sent at all.
            If Val(revSW.Substring(7, 4)) >= 112 Then
                serialP.txArticoli = False
            End If
        End If
        ' ONE_LE loses only the Varie and Fattura blocks on old revisions; unlike SMARTY it has no
        ' item cutoff here.
        If ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
            If Val(revSW.Substring(7, 4)) < 106 Then 'versione 1.06 b
                serialP.txVarie = False
                serialP.txFattura = False
            End If
        End If
        ' ONE, ONE_SX and SF read a four-character field at offset 4, so revSW needs at least 8
        ' characters for them. Each model has its own minimum, 215, 204 and 105, and below it both
        ' the Varie and Fattura blocks are skipped.
        If ModelloSelezionato.Modello = DatiModelli.ONE Then
            If Val(revSW.Substring(4, 4)) < 215 Then
                serialP.txVarie = False
                serialP.txFattura = False
            End If
        End If
        If ModelloSelezionato.Modello = DatiModelli.ONE_SX Then
            If Val(revSW.Substring(4, 4)) < 204 Then
                serialP.txVarie = False
                serialP.txFattura = False
            End If
        End If
        If ModelloSelezionato.Modello = DatiModelli.SF Then
            If Val(revSW.Substring(4, 4)) < 105 Then
                serialP.txVarie = False
                serialP.txFattura = False
            End If
        End If

        '*************************
        '**** stampa Varie's  ****
        '*************************
        If serialP.txVarie Then
            ' VR record 1 carries automatic zeroing: the enable flag through CaricaOpzione, then
            ' mode, hours and minutes, each closed by a separator. The Varie and Fattura sends do
            ' not look at Trasmetti's result, so the routine goes on to the next record either
            ' way.
            buffTX = TxCmd("VR") : buffTX = buffTX + "1;" + CaricaOpzione(cfg.azzeramentoAutomatico.abilitato) + ";" + CStr(cfg.azzeramentoAutomatico.modalità) + ";" + CStr(cfg.azzeramentoAutomatico.ore) + ";" + CStr(cfg.azzeramentoAutomatico.minuti) + ";"
            com.Trasmetti(buffTX)
            lblUltimoRecord.Text = "Trasmissione:  Varie: 1"
            ' DoEvents after each label change lets the form repaint while the whole transfer runs
            ' on the UI thread.
            Application.DoEvents()
            ' SMARTY adds the backlight mode and time after the power-off fields.
            buffTX = TxCmd("VR") : buffTX = buffTX + "2;" + CStr(cfg.spegnimentoAutomatico.modalita) + ";" + CStr(cfg.spegnimentoAutomatico.tempo)
            If ModelloSelezionato.Modello = DatiModelli.SMARTY Then
                buffTX = buffTX + ";" + CStr(cfg.spegnimentoAutomatico.illuminazione) + ";" + CStr(cfg.spegnimentoAutomatico.tempo_ill) + ";"
            End If
            ' For every model but SMARTY, VR record 2 ends right after the power-off time, with no
            ' trailing separator.
            com.Trasmetti(buffTX)
            lblUltimoRecord.Text = "Trasmissione:  Varie: 2"
            Application.DoEvents()
            ' SMARTY and ONE_LE use only FR record 1, and it is sent here as part of the Varie block.
            ' When txFattura is also set, it is sent again in the next block.
            If ModelloSelezionato.Modello = DatiModelli.SMARTY Or ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
                ' FR record 1 sends tipoStampanteEsterna as stored, then the invoice number minus
                ' one, so a configured numero of 1 goes out as 0, then numAlfa. The same record
                ' text is built again in the Fattura block, so a change to its layout has to be
                ' made in both places.
                buffTX = TxCmd("FR") : buffTX = buffTX + "1;" + cfg.tipoStampanteEsterna + ";" + CStr(cfg.fattura.numero - 1) + ";" + CStr(cfg.fattura.numAlfa) + ";"
                com.Trasmetti(buffTX)
                lblUltimoRecord.Text = "Trasmissione:  Fattura: 1"
                Application.DoEvents()
            End If
        End If
        '*************************
        '*** stampa Fattura's  ***
        '*************************
        If serialP.txFattura Then
            buffTX = TxCmd("FR") : buffTX = buffTX + "1;" + cfg.tipoStampanteEsterna + ";" + CStr(cfg.fattura.numero - 1) + ";" + CStr(cfg.fattura.numAlfa) + ";"
            com.Trasmetti(buffTX)
            lblUltimoRecord.Text = "Trasmissione:  Fattura: 1"
            Application.DoEvents()
            ' SMARTY and ONE_LE only take FR record 1, so records 2 and 3 are sent only to other
            ' models.
            If Not ModelloSelezionato.Modello = DatiModelli.SMARTY And Not ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
                ' FR record 2 holds three invoice print flags followed by six layout values,
                ' iniHeader through iniDetIva, each converted with CStr and closed by a separator.
                buffTX = TxCmd("FR") : buffTX = buffTX + "2;" + CaricaOpzione(cfg.fattura.stampaIntestazione) + ";" + CaricaOpzione(cfg.fattura.doppiaCopia) + ";" + CaricaOpzione(cfg.fattura.richiestaFruitore) + ";"
                buffTX = buffTX + CStr(cfg.fattura.iniHeader) + ";" + CStr(cfg.fattura.iniCliente) + ";" + CStr(cfg.fattura.iniData) + ";" + CStr(cfg.fattura.iniItem) + ";" + CStr(cfg.fattura.fineItem) + ";" + CStr(cfg.fattura.iniDetIva) + ";"
                com.Trasmetti(buffTX)
                lblUltimoRecord.Text = "Trasmissione:  Fattura: 2"
                Application.DoEvents()
                ' FR record 3 mirrors record 2 for cfg.ricevuta but has no richiestaFruitore flag
                ' and no iniCliente or iniData values, so it carries two flags and four layout
                ' values.
                buffTX = TxCmd("FR") : buffTX = buffTX + "3;" + CaricaOpzione(cfg.ricevuta.stampaIntestazione) + ";" + CaricaOpzione(cfg.ricevuta.doppiaCopia) + ";" + CStr(cfg.ricevuta.iniHeader)
                buffTX = buffTX + ";" + CStr(cfg.ricevuta.iniItem) + ";" + CStr(cfg.ricevuta.fineItem) + ";" + CStr(cfg.ricevuta.iniDetIva) + ";"
                com.Trasmetti(buffTX)
                lblUltimoRecord.Text = "Trasmissione:  Fattura: 3"
                Application.DoEvents()
            End If
        End If
        '*****************************
        '*** stampa riga intestazione
        '*****************************
        If serialP.txIntestazione Then
            Try
                ' Header lines are numbered from 1 in the record but read from cfg.Intestazione at
                ' i - 1. PadRight only pads, so a description longer than QuantiCharHeader is sent
                ' at full length, while a 10-character one against a width of 24 gains 14 trailing
                ' spaces.
                For i = 1 To MAX_LINEE_INTESTAZIONE
                    buffTX = TxCmd("HE") : buffTX = buffTX + i.ToString + ";" + cfg.Intestazione(i - 1).Modalita + ";" + cfg.Intestazione(i - 1).Descrizione.PadRight(ModelloSelezionato.QuantiCharHeader)
                    ' A False result from Trasmetti leaves the routine immediately, so later
                    ' sections, the completion message, the progress reset and com.FineLD are all
                    ' skipped. Every later check of this kind behaves the same.
                    If com.Trasmetti(buffTX) = False Then Exit Sub
                    numMessaggi = numMessaggi + 1
                    ' A WinForms ProgressBar throws when Value exceeds Maximum; here the
                    ' surrounding Catch would absorb that and end the header section.
                    progressBar1.Value = numMessaggi
                    lblUltimoRecord.Text = ("Trasmissione:  Linea intestazione: " + i.ToString + "  " + cfg.Intestazione(i - 1).Descrizione.PadRight(ModelloSelezionato.QuantiCharHeader))
                    Application.DoEvents()
                Next
            Catch
            End Try
        End If
        '*****************************
        '*** stampa Cortesia's
        '*****************************
        If serialP.txCortesia Then
            Try
                If cfg.Cortesia IsNot Nothing Then
                    ' With more than one courtesy line the multi-line TR layout is used: message
                    ' first, then line number and mode. Otherwise only cfg.Cortesia(0)'s message
                    ' is sent, and a QuanteRigheCortesia of 0 also takes that single-line branch.
                    If ModelloSelezionato.QuanteRigheCortesia > 1 Then
                        For i = 1 To ModelloSelezionato.QuanteRigheCortesia
                            buffTX = TxCmd("TR")
                            buffTX = buffTX + cfg.Cortesia(i - 1).Messaggio.PadRight(ModelloSelezionato.QuantiCharHeader) + ";" + i.ToString + ";" + cfg.Cortesia(i - 1).Modalita + ";"
                            If com.Trasmetti(buffTX) = False Then Exit Sub
                            numMessaggi = numMessaggi + 1
                            lblUltimoRecord.Text = ("Trasmissione:  Messaggio di cortesia - " + cfg.Cortesia(i - 1).Messaggio)
                        Next
                    Else
                        buffTX = TxCmd("TR") : buffTX = buffTX + cfg.Cortesia(0).Messaggio.PadRight(ModelloSelezionato.QuantiCharHeader) + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                        lblUltimoRecord.Text = ("Trasmissione:  Messaggio di cortesia - " + cfg.Cortesia(0).Messaggio)
                    End If
                End If
                ' The bar moves once for the whole courtesy block, not per line. When cfg.Cortesia
                ' is Nothing nothing is counted, but the option records below still go out.
                progressBar1.Value = numMessaggi
            Catch : End Try
            ' PZ option 12 goes out whenever txCortesia is set, outside the Try, using
            ' arrayOpzioniGenerali filled by the CaricaArrayOpzioniGenerali call at the top, which
            ' must stay before this point. These PZ sends are not counted in numMessaggi.
            buffTX = TxCmd("PZ") : buffTX = buffTX + "12;" + CaricaOpzione(arrayOpzioniGenerali(12)) + ";"
            If com.Trasmetti(buffTX) = False Then Exit Sub
            ' Option 21 goes only to models with exactly one courtesy line.
            If ModelloSelezionato.QuanteRigheCortesia = 1 Then
                buffTX = TxCmd("PZ") : buffTX = buffTX + "21;" + CaricaOpzione(arrayOpzioniGenerali(21)) + ";"
                If com.Trasmetti(buffTX) = False Then Exit Sub
            End If
        End If
        '*****************************
        '**** stampa Reparti's  ****
        '*****************************
        If serialP.txReparti Then
            Try
                ' maxRecord(FILE_REPARTI) sets how many department slots this model has. Empty
                ' slots are not sent, and numMessaggi counts only records actually transmitted.
                For i = 1 To ModelloSelezionato.maxRecord(FILE_REPARTI)
                    If cfg.Reparti(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("RP")
                        ' RP record: number, description padded to LunghDescrRepPlu, price through
                        ' PulisciCampo, Iva as stored, the Singolo flag, then Min and Max through
                        ' txMinMax. Optional fields follow in a fixed order, discount, the two
                        ' Tallon flags, Prezzo2 and double height, and since fields are separated
                        ' only by semicolons, the order of appends sets each field's position.
                        buffTX = buffTX + i.ToString + ";" + cfg.Reparti(i - 1).Descrizione.PadRight(ModelloSelezionato.LunghDescrRepPlu) + ";" + PulisciCampo(cfg.Reparti(i - 1).Prezzo) + ";" + cfg.Reparti(i - 1).Iva + ";" + CaricaOpzione(cfg.Reparti(i - 1).Singolo) + ";"
                        buffTX = buffTX + txMinMax(cfg.Reparti(i - 1).Min) + ";" + txMinMax(cfg.Reparti(i - 1).Max) + ";"
                        ' When Sconto is Nothing, the discount field and its separator are left
                        ' out of the record. ZERO7 and ZERO7_TT take it only from revApp 190. All
                        ' other models always take it.
                        If cfg.Reparti(i - 1).Sconto IsNot Nothing Then
                            ' The two tests below exclude each other by model, so at most one of
                            ' them appends the discount.
                            If revApp >= 190 And (ModelloSelezionato.Modello = DatiModelli.ZERO7 Or ModelloSelezionato.Modello = DatiModelli.ZERO7_TT) Then
                                buffTX = buffTX + PulisciCampo(cfg.Reparti(i - 1).Sconto) + ";"
                            End If
                            If Not ModelloSelezionato.Modello = DatiModelli.ZERO7 And Not ModelloSelezionato.Modello = DatiModelli.ZERO7_TT Then
                                buffTX = buffTX + PulisciCampo(cfg.Reparti(i - 1).Sconto) + ";"
                            End If
                        End If
                        buffTX = buffTX + CaricaOpzione(cfg.Reparti(i - 1).TallonSingolo) + ";" + CaricaOpzione(cfg.Reparti(i - 1).TallonCumulativo) + ";"
                        If ModelloSelezionato.DoppioPrezzo Then
                            buffTX = buffTX + PulisciCampo(cfg.Reparti(i - 1).Prezzo2) + ";" '  ARTICOLO2;
                        End If
                        If ModelloSelezionato.ArticoliDoppiaAltezza Then
                            ' The DoppiaAltezza flag is written into two consecutive fields, with
                            ' the same value in both.
                            buffTX = buffTX + CaricaOpzione(cfg.Reparti(i - 1).DoppiaAltezza) + ";" + CaricaOpzione(cfg.Reparti(i - 1).DoppiaAltezza) + ";"
                        End If
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    ' numMessaggi is the bar value, so Maximum must be at least the number of records
                    ' sent.
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    ' The ?. turns an empty slot's text into Nothing, which string concatenation
                    ' treats as empty, so the label then shows only the slot number.
                    lblUltimoRecord.Text = ("Trasmissione:  Reparto n: " + i.ToString + "  " + cfg.Reparti(i - 1)?.Descrizione.PadRight(24))
                    Application.DoEvents()
                Next
            Catch
            End Try
        End If
        '****************************
        '*** stampa Modificatori's
        '****************************
        If serialP.txModificatori Then
            Try
                For i = 1 To ModelloSelezionato.maxRecord(FILE_MODIFICATORI)
                    If cfg.Modificatori(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("MD")
                        ' MD record: number, description padded to LUNGH_DESCR, the Autorizzazione
                        ' flag, then Valore and Max both through PulisciCampo; unlike departments,
                        ' Max does not go through txMinMax.
                        buffTX = buffTX + i.ToString + ";" + cfg.Modificatori(i - 1).Descrizione.PadRight(LUNGH_DESCR) + ";" + CaricaOpzione(cfg.Modificatori(i - 1).Autorizzazione) + ";"
                        buffTX = buffTX + PulisciCampo(cfg.Modificatori(i - 1).Valore) + ";" + PulisciCampo(cfg.Modificatori(i - 1).Max) + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    ' The label reads Descrizione directly, so an empty slot throws here; this
                    ' inner Try absorbs that and lets the loop move on to the next modifier
                    ' instead of ending the section.
                    Try
                        lblUltimoRecord.Text = ("Trasmissione:  Modificatore n: " + i.ToString + "  " + cfg.Modificatori(i - 1).Descrizione)
                        Application.DoEvents()
                    Catch : End Try
                Next
            Catch
            End Try
        End If
        '*************************
        '*** stampa Cassieri's ***
        '*************************
        If serialP.txCassieri Then
            Try
                For i = 1 To ModelloSelezionato.maxRecord(FILE_CASSIERI)
                    If cfg.Cassieri(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("CS")
                        ' CS record: Codice is appended as stored, without padding, after the
                        ' Abilitato flag.
                        buffTX = buffTX + i.ToString + ";" + cfg.Cassieri(i - 1).Descrizione.PadRight(LUNGH_DESCR) + ";" + CaricaOpzione(cfg.Cassieri(i - 1).Abilitato) + ";" + cfg.Cassieri(i - 1).Codice + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Cassiere n: " + i.ToString + "  " + cfg.Cassieri(i - 1)?.Descrizione)
                Next
            Catch
            End Try
        End If
        '*************************
        '*** stampa Pagamenti's ***
        '*************************
        If serialP.txPagamenti Then
            Try
                For i = 1 To ModelloSelezionato.maxRecord(FILE_PAGAMENTI)
                    If cfg.Pagamenti(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("PG")
                        ' PG record, built over four lines: Autorizzazione, VuoleSubt and
                        ' ApreCassetto flags; MaxImporto and MaxResto through txMinMax; QualeResto
                        ' via CStr; Credito and DivietoResto flags; then the BuoniMensa flag and
                        ' DescrBuoniMensa padded to LUNGH_DESCR_BUONI_MENSA.
                        buffTX = buffTX + i.ToString + ";" + cfg.Pagamenti(i - 1).Descrizione.PadRight(LUNGH_DESCR) + ";" + CaricaOpzione(cfg.Pagamenti(i - 1).Autorizzazione) + ";" + CaricaOpzione(cfg.Pagamenti(i - 1).VuoleSubt) + ";" + CaricaOpzione(cfg.Pagamenti(i - 1).ApreCassetto) + ";"
                        buffTX = buffTX + txMinMax(cfg.Pagamenti(i - 1).MaxImporto) + ";" + txMinMax(cfg.Pagamenti(i - 1).MaxResto) + ";"
                        buffTX = buffTX + CStr(cfg.Pagamenti(i - 1).QualeResto) + ";" + CaricaOpzione(cfg.Pagamenti(i - 1).Credito) + ";" + CaricaOpzione(cfg.Pagamenti(i - 1).DivietoResto) + ";"
                        buffTX = buffTX + CaricaOpzione(cfg.Pagamenti(i - 1).BuoniMensa) + ";" + cfg.Pagamenti(i - 1).DescrBuoniMensa.PadRight(LUNGH_DESCR_BUONI_MENSA) + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Pagamento n: " + i.ToString + "  " + cfg.Pagamenti(i - 1)?.Descrizione)
                    Application.DoEvents()
                Next
            Catch
            End Try
        End If
        '*************************
        '*** stampa Opzioni's  ***
        '*************************
        If serialP.txOpzioni Then
            Try
                ' Option count depends on model and revApp, and the lower thresholds are checked
                ' last so they override. ZERO7 at revApp 185 gets 13 options, at 180 it gets 12,
                ' and from 189 on it gets 40. ONE follows the same pattern at 113 and 109.
                MaxRcd = 40
                ' Only ZERO7 and ONE are ever lowered; every other model sends up to 40 options
                ' whatever its revApp.
                If revApp < 189 And ModelloSelezionato.Modello = DatiModelli.ZERO7 Then
                    MaxRcd = 13
                End If
                If revApp < 113 And ModelloSelezionato.Modello = DatiModelli.ONE Then
                    MaxRcd = 13
                End If
                If revApp < 183 And ModelloSelezionato.Modello = DatiModelli.ZERO7 Then
                    MaxRcd = 12
                End If
                If revApp < 109 And ModelloSelezionato.Modello = DatiModelli.ONE Then
                    MaxRcd = 12
                End If
                Try
                    ' Each PZ record uses the option's own Indice, not the loop counter, so slot i
                    ' may carry a different option number. Empty slots are skipped and neither
                    ' counted nor shown on the label.
                    For i = 1 To MaxRcd
                        If cfg.OpzioniGenerali(i - 1) IsNot Nothing Then
                            buffTX = TxCmd("PZ")
                            buffTX = buffTX + cfg.OpzioniGenerali(i - 1).Indice.ToString + ";" + CaricaOpzione(cfg.OpzioniGenerali(i - 1).Valore) + ";"
                            If com.Trasmetti(buffTX) = False Then Exit Sub
                            numMessaggi = numMessaggi + 1
                            progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                            lblUltimoRecord.Text = ("Trasmissione:  Opzione n: " + i.ToString)
                            Application.DoEvents()
                        End If
                    Next
                Catch : End Try
            Catch
            End Try
        End If
        '**********************************
        '*** stampa Autorizzazione's
        '**********************************
        If serialP.txAutorizzazioni Then
            ' Authorizations use a fixed count of 10 for every model, each AU record carrying the
            ' slot number, the Abilitato flag and Codice as stored.
            MaxRcd = 10
            Try
                For i = 1 To MaxRcd
                    If cfg.Autorizzazioni(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("AU")
                        buffTX = buffTX + i.ToString + ";" + CaricaOpzione(cfg.Autorizzazioni(i - 1).Abilitato) + ";" + cfg.Autorizzazioni(i - 1).Codice + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Autorizzazione n: " + i.ToString)
                    Application.DoEvents()
                Next
            Catch : End Try
        End If
        '*************************
        '*** stampa Iva's      ***
        '*************************
        If serialP.txIva Then
            Try
                ' IV records go out for each filled slot up to MAX_IVE, with the description
                ' padded to LUNGH_DESCR_IVA and the rate through PulisciCampo. This loop does not
                ' call DoEvents, so the label may not repaint until a later section does.
                For i = 1 To MAX_IVE
                    If cfg.Iva(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("IV") : buffTX = buffTX + i.ToString + ";" + cfg.Iva(i - 1).Descrizione.PadRight(LUNGH_DESCR_IVA) + ";" + PulisciCampo(cfg.Iva(i - 1).Valore) + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Aliquota Iva n: " + i.ToString + "  " + cfg.Iva(i - 1)?.Descrizione)
                Next

            Catch : End Try
        End If
        '*****************************
        '*** stampa mess.Pubb.ari's
        '*****************************
        If serialP.txMesPub Then
            Try
                ' The loop runs to the fixed MAX_MESPUB rather than maxRecord(FILE_MESPUB), which
                ' is consulted only for the schedule record below.
                For i = 1 To MAX_MESPUB
                    If cfg.MesPub(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("MS")
                        ' The auto-start flag is added only after revApp 182, or on SF
                        ' regardless of revApp.
                        If revApp > 182 Or ModelloSelezionato.Modello = DatiModelli.SF Then
                            buffTX = buffTX + i.ToString + ";" + cfg.MesPub(i - 1).Codice.PadRight(LUNGH_DESCR) + ";" + CaricaOpzione(cfg.MesPub(i - 1).AvvioAutomatico) + ";"
                        Else
                            buffTX = buffTX + i.ToString + ";" + cfg.MesPub(i - 1).Codice.PadRight(LUNGH_DESCR) + ";"
                        End If
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Messaggio Pubblicitario n: " + i.ToString + "  " + cfg.MesPub(i - 1)?.Codice)
                    Application.DoEvents()
                Next
            Catch : End Try
            ' Record 99 carries the four MesPubOre values and is sent only when the model allows
            ' more than four messages and the fourth slot, index 3, is filled. It ends without a
            ' trailing separator and is not counted. And evaluates both sides, so cfg.MesPub(3) is
            ' read even when the model limit test fails.
            If ModelloSelezionato.maxRecord(FILE_MESPUB) > 4 And Not cfg.MesPub(3) Is Nothing Then
                Try
                    buffTX = TxCmd("MS") : buffTX = buffTX + "99;" + cfg.MesPubOre(0).ToString + ";" + cfg.MesPubOre(1).ToString + ";" + cfg.MesPubOre(2).ToString + ";" + cfg.MesPubOre(3).ToString
                    If com.Trasmetti(buffTX) = False Then Exit Sub
                Catch : End Try
            End If
        End If
        '*************************
        '**** stampa Tasto's  ****
        '*************************
        If serialP.txTastiera Then
            Try
                ' KB records carry the slot number and the Tasto text as stored, for each filled
                ' slot up to maxRecord(FILE_TASTIERA).
                For i = 1 To ModelloSelezionato.maxRecord(FILE_TASTIERA)
                    If cfg.Tastiera(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("KB") : buffTX = buffTX + i.ToString + ";" + cfg.Tastiera(i - 1).Tasto + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Tasto n: " + i.ToString + "  " + cfg.Tastiera(i - 1).Tasto)
                    Application.DoEvents()

                Next
            Catch
            End Try
        End If
        '****************************
        '**** per tastiera 24 tasti
        '****************************
        If serialP.txTastiera24 Then
            Try
                ' The 24-key and 60-key layouts use fixed counts instead of maxRecord and send K2
                ' and K6 records of the same shape as KB.
                For i = 1 To 24
                    If cfg.Tastiera24(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("K2") : buffTX = buffTX + i.ToString + ";" + cfg.Tastiera24(i - 1).Tasto + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    lblUltimoRecord.Text = ("Trasmissione:  Tasto n: " + i.ToString + "  " + cfg.Tastiera24(i - 1).Tasto)
                Next
            Catch
            End Try
        End If
        '****************************
        '**** per tastiera 60 tasti
        '****************************
        If serialP.txTastiera60 Then
            Try
                For i = 1 To 60
                    If cfg.Tastiera60(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("K6") : buffTX = buffTX + i.ToString + ";" + cfg.Tastiera60(i - 1).Tasto + ";"
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    Application.DoEvents()
                    lblUltimoRecord.Text = ("Trasmissione:  Tasto n: " + i.ToString + "  " + cfg.Tastiera60(i - 1).Tasto)
                Next
            Catch
            End Try
        End If
        '*************************
        '**** stampa Articoli
        '*************************
        Try
            ' oldHW blocks the item section even when txArticoli is set. SMARTY from firmware 112
            ' has already cleared txArticoli above.
            If serialP.txArticoli And oldHW = False Then
                ' Items run to the fixed MAX_ARTICOLI for every model. PL record: number,
                ' description padded to LUNGH_DESCR, Reparto via CStr, price through PulisciCampo,
                ' then the optional code and Prezzo2.
                For i = 1 To MAX_ARTICOLI
                    If cfg.Articoli(i - 1) IsNot Nothing Then
                        buffTX = TxCmd("PL") : buffTX = buffTX + i.ToString + ";" + cfg.Articoli(i - 1).Descrizione.PadRight(LUNGH_DESCR) + ";" + CStr(cfg.Articoli(i - 1).Reparto) + ";" + PulisciCampo(cfg.Articoli(i - 1).Prezzo) + ";"
                        ' A present code is padded to 13 characters, so "12345" goes out followed
                        ' by 8 spaces; a missing one becomes empty, and the field is then sent
                        ' blank wherever the model takes it.
                        If cfg.Articoli(i - 1).Codice IsNot Nothing Then
                            codice = cfg.Articoli(i - 1).Codice.PadRight(13)
                        Else
                            codice = ""
                        End If
                        ' The code field is sent to ZERO7 only from revApp 190 and to ONE
                        ' only from 116. Every other model always receives it, empty when Codice
                        ' is Nothing.
                        If ModelloSelezionato.Modello = DatiModelli.ZERO7 Or ModelloSelezionato.Modello = DatiModelli.ONE Then
                            If revApp >= 190 And ModelloSelezionato.Modello = DatiModelli.ZERO7 Then
                                buffTX = buffTX + codice + ";"
                            ElseIf revApp >= 116 And ModelloSelezionato.Modello = DatiModelli.ONE Then
                                buffTX = buffTX + codice + ";"
                            End If
                        Else
                            buffTX = buffTX + codice + ";" '  ARTICOLO1;
                        End If
                        If ModelloSelezionato.DoppioPrezzo Then
                            buffTX = buffTX + PulisciCampo(cfg.Articoli(i - 1).Prezzo2) + ";" '  ARTICOLO2;
                        End If
                        If com.Trasmetti(buffTX) = False Then Exit Sub
                        numMessaggi = numMessaggi + 1
                    End If
                    ' The bar update has its own Try so that a value past Maximum does not end the
                    ' item loop; the remaining items are still sent.
                    Try
                        progressBar1.Value = numMessaggi  ' la progress bar sarà messa a 100% 
                    Catch
                    End Try
                    lblUltimoRecord.Text = ("Trasmissione:  Articolo n: " + i.ToString + "  " + cfg.Articoli(i - 1)?.Descrizione)
                    Application.DoEvents()
                Next
            End If
        Catch
        End Try
        '************************
        '*** stampa Cliente's ***
        '************************
        For i = 1 To MAX_CLIENTI
            '**************************
            If cfg.Clienti(i - 1) IsNot Nothing Then
                '*** stampa descrizione e partita
                If serialP.txClienti Then
                    ' The customer loop always visits all MAX_CLIENTI slots, calling DoEvents each
                    ' time, even when both customer flags are off. These sends have no Try around
                    ' them, so an exception here leaves the routine.
                    buffTX = TxCmd("CN")
                    ' CN record: description padded to LUNGH_DESCR, Max through PulisciCampo, PIva
                    ' padded to 11 and CF to 16 characters.
                    buffTX = buffTX + i.ToString + ";" + cfg.Clienti(i - 1).Descrizione.PadRight(LUNGH_DESCR) + ";" + PulisciCampo(cfg.Clienti(i - 1).Max) + ";" + cfg.Clienti(i - 1).PIva.PadRight(11) + ";" + cfg.Clienti(i - 1).CF.PadRight(16) + ";"
                    If com.Trasmetti(buffTX) = False Then Exit Sub
                    numMessaggi = numMessaggi + 1
                    lblUltimoRecord.Text = "Trasmissione:  Cliente n: " + i.ToString + "  " + cfg.Clienti(i - 1).Descrizione
                End If
                '** stampa ragione sociale
                If serialP.txRagioneSociale Then
                    ' The RS record sends Riga1 to Riga3, each padded to 24 and uppercased. It
                    ' depends only on the slot being filled, not on txClienti, and it is not
                    ' counted, so in this section the bar tracks only CN records.
                    buffTX = TxCmd("RS")
                    buffTX = buffTX + i.ToString + ";" + cfg.Clienti(i - 1).Riga1.PadRight(24).ToUpper + ";" + cfg.Clienti(i - 1).Riga2.PadRight(24).ToUpper + ";" + cfg.Clienti(i - 1).Riga3.PadRight(24).ToUpper + ";"
                    If com.Trasmetti(buffTX) = False Then Exit Sub
                End If
            End If
            '****************************

            Try
                progressBar1.Value = numMessaggi
            Catch : End Try
            Application.DoEvents()
        Next
        ' Forces the bar to full whatever numMessaggi reached, since skipped records are never
        ' counted.
        progressBar1.Value = progressBar1.Maximum
        ' The bar is already full while the modal message box is open; only after it closes are
        ' the label and bar cleared.
        MsgBox("Fine Trasmissione..... ")
        lblUltimoRecord.Text = ""
        progressBar1.Value = 0
        ' com.FineLD runs only on this path, after every section; any Exit Sub above returns
        ' without reaching it.
        com.FineLD()
    End Sub

End Class
