' Holds the program's shared state (selected model, configuration objects, serial and scanner
' objects, key-sequence flags) and the helpers that work on it. Serial and DeSerial save and load
' any configuration object as XML, and both first copy cfg.OpzioniGenerali into
' arrayOpzioniGenerali. The Formatta functions turn digit strings with implied decimals into
' comma-separated text, and PulisciCampo turns that text back into digits. InitListeTasti fills
' four key lists, the four _Click routines append codes to a text box under the noTerm and
' primoTasto flags, and ElaboraTastoDaEcr with CercaTasto parses such codes through the parallel
' arrays tipoTastiECR and tipoTastiPC. cfg and ModelloSelezionato must be set before the list,
' parsing and serialization routines run, because each of them dereferences one or both.
Option Strict Off

Imports System.Xml

Friend Module DatiGlobali

    ''' <summary>
    ''' Values of TipoTasto.Tipo set by ElaboraTastoDaEcr: T_NUMERICO for a single digit,
    ''' T_TERMINATORE for a bare key code or a bracketed direct key, and T_MACRO for digits followed
    ''' by a key.
    ''' </summary>
    Public Const T_NUMERICO = 1
    Public Const T_TERMINATORE = 2
    Public Const T_MACRO = 3
    Public Const REV_APP_RIFERIMENTO_ZERO7 = 183

    Public Const NUMERO_SCONTRINO = 1
    Public Const FASCIA_DATA = 2
    Public Const FASCIA_ORARIA = 3
    Public Const FASCIA_TOTALE = 4

    Public Const LUNGH_STAMPA As Integer = 24
    Public Const LUNGH_DESCR As Integer = 16
    Public Const LUNGH_DESCR_IVA As Integer = 24
    Public Const LUNGH_DESCR_TSO As Integer = 16
    Public Const LUNGH_DESCR_BUONI_MENSA As Integer = 22
    Public Const REV_BELVETO As String = "04"

    Public ModelloSelezionato As Progetto

    Public com As New comSeriale
    Public serialP As New SerialParam
    Public scan As New Scanner
    Public codiceBarreLetto As String
    Public TrasmissioneInterrotta As Boolean
    Public numPixelWidth As Short
    Public numPixelHeight As Short
    Public pntMyDatiRx As Integer
    Public MyDatiRx As New Collection

    ''' <summary>
    ''' Shared by the four _Click routines. Every accepted click sets noTerm, so any later click is
    ''' refused with "Sequenza errata." until code elsewhere clears it. When primoTasto is True, the
    ''' next accepted click empties the text box before appending. noNum is set together with noTerm
    ''' but is not read in this module.
    ''' </summary>
    Public noTerm, noNum, primoTasto As Boolean

    Public Const PROT_SIMULAZIONE_TASTIERA = 1
    Public Const PROT_XON_XOFF = 2

    Public pwdTrasmissione As String
    Public cfg As ConfigurazioneECR
    Public cfgArt As ConfigurazioneArticoli
    ''' <summary>
    ''' 51 slots indexed by each option's Indice, not by its position in cfg.OpzioniGenerali.
    ''' CaricaArrayOpzioniGenerali fills it and ScaricaArrayOpzioniGenerali writes it back.
    ''' </summary>
    Public arrayOpzioniGenerali(50) As Boolean
    Public listaOpzioni() As String = { _
             "Disegno inizio scontrino", _
             "Disegno fine scontrino", _
             "Stampa Num. Pezzi", _
             "Arrotondamento Europeo", _
             "Stampa Subtotale", _
             "Stampa dettaglio Reparti nel rapporto fiscale", _
             "Stampa dettaglio Iva nel rapporto fiscale", _
             "Stampa dettaglio Modificatori nel rapporto fiscale", _
             "Taglio carta", _
             "Modif. %articolo positivo", _
             "Modif. %subtotale positivo", _
             "Stampa messaggio di cortesia", _
             "No controllo GE in Non Fiscale", _
             "Stampa IVA a fine scontrino", _
             "Stampa dettaglio totali CLASSE II", _
             "Echo del comando Xon-Xoff", _
             "Invio Footer Xon-Xoff", _
             "Obbligo definizione cassiere ", _
             "Stampa cassiere nello scontrino", _
             "Punto esplicito", _
             "Taglio parziale", _
             "Messaggio cortesia doppia altezza", _
             "Reparto 9 / Reparto Indiretto", _
             "Stampa disegno relativo al numero scontrino", _
             "Stampa disegno relativo alla DATA corrente", _
             "Stampa disegno relativo all' ORA corrente", _
             "Stampa disegno relativo al totale scontrino", _
             "Stampa disegno relativo ai reparti usati", _
             "Stampa disegno casuale", _
             "Inserimento Automatico Articoli in fase di vendita", _
             "Stampa Codice Articolo", _
             "Visualizzazione ora in automatico dopo 1 minuto inattività", _
             "Abilitazione TALLONS", _
             "Controlla scontrino aperto in Xon-Xoff", _
             "Cambio ora Legale/Solare in automatico (no tasto MENU)", _
             "Cambio carta in automatico (no tasto C)", _
             "Taglio carta dopo cambio carta automatico", _
             "Scontrino autocertif. con P.Iva e C.F", _
             ""}
    ''' <summary>
    ''' Ten names, the same count as MAX_AUTORIZZAZIONI, followed by an empty closing entry.
    ''' </summary>
    Public listaAutorizzazioni() As String = { _
             "Azzeramenti", _
             "Letture", _
             "Programmazione", _
             "Superamento limiti", _
             "Modificatori", _
             "Pagamenti", _
             "Comunicazione", _
             "Assistenza Tecnica", _
             "Apertura Cassetto", _
             "Annullamento Scontrino", _
             "" _
    }
    Public matricolaCript As String
    Public dataCript As String
    Public dataECR As String

    Public QualeDisegno As String
    Public new_tx_disegno = False
    Public oldHW As Boolean = False
    Public revSW As String
    Public fileDisegno, fileSelezionato, fileTemporaneo, fileArticoli As String
    Public titolo As String

    Public cartellaLavoro As String

    Public buffTX As String

    Public portaSeriale As String
    Public baudRate As String



    Public Enum stato
        IDLE = 0
        ATTESA_MATRICOLA = 1
        ATTESA_REVISIONE = 2
        ATTESA_DATI = 3
        LOAD = 4
        DATI_RX = 5


    End Enum
    Public Enum posizione
        SPOSTA_SUCCESSIVO
        SPOSTA_PRIMO_LIBERO
        SPOSTA_POSIZIONE_CORRENTE
    End Enum
    Public Enum inserimento
        INSERISCI_POSIZIONE_CORRENTE
        INSERISCI_PRIMO_LIBERO
    End Enum

    Public revApp As Integer

    ''' <summary>
    ''' tipoTastiECR and tipoTastiPC are parallel: the same index gives a key's three-letter device
    ''' code and its display label, for example 11 is "SBT"/"SUBTOT", 15 "REP"/"REP. ", 16
    ''' "MOD"/"MOD. ", 17 "TEN"/"TEN. ". The final entries "   " and " " at index 21 end the loops
    ''' in CercaTasto, ElaboraTastoDaEcr and InitListeTasti, which otherwise run past the array, so
    ''' both markers must stay last and the two arrays must keep the same order.
    ''' </summary>
    Public tipoTastiECR() As String = {"AVN", "CLR", "PRZ", "IRP", "IMD", "ITN", "VOI", "RES", "COR", "CLI", "MNU", "SBT", _
                                       "APC", "PUN", "PER", "REP", "MOD", "TEN", "PLU", "D0D", "NUL", "   "}
    Public tipoTastiPC() As String = {"AVAN.", "CLEAR", "PREZ.", "REP.IND.", "MODIF.", "TEND.", "ANN.", "RESO", "CORR", "CLIEN.", "MENU", "SUBTOT", _
                                      "A.C.", ".", "X", "REP. ", "MOD. ", "TEN. ", "PLU", "00", "NULL", " "}
    Public erroriECR() As String = {"ECR non azzerato", "ECR in stato operativo", "Password errata!", "Matricola ECR non valida"}
    Public Scontrino(100) As ArticoloVendita

#Region "Funzione di politica"

    ''' <summary>
    ''' Writes obj as UTF-8 XML indented by four spaces. Any failure while writing shows a message
    ''' and returns without raising.
    ''' </summary>
    Public Sub Serial(ByVal nomeFile As String, ByRef obj As Object)

        ' Runs outside the Try, so cfg and cfg.OpzioniGenerali must already exist or the exception
        ' reaches the caller.
        Call CaricaArrayOpzioniGenerali()

        Try
            Dim writer As New XmlTextWriter(nomeFile, System.Text.Encoding.UTF8)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 4
            ' The serializer is built from the runtime type of obj, so the concrete configuration
            ' class decides the XML layout, not the declared Object.
            Dim xmlSer As New System.Xml.Serialization.XmlSerializer(obj.GetType)
            xmlSer.Serialize(writer, obj)
            writer.Close()
        Catch
            MsgBox("Errore nel salvataggio della configurazione (1)!")
        End Try

    End Sub
    Public Function ConvTF(ByVal opzione As Boolean) As String
        If opzione Then
            ConvTF = "1"
        Else
            ConvTF = "0"
        End If
    End Function
    ''' <summary>
    ''' The input holds cents with no separator: "5" gives "0,05", "45" gives "0,45", "12345" gives
    ''' "123,45". Nothing returns Nothing. An empty string makes Insert receive -2, which throws, so
    ''' the Catch returns "0,00".
    ''' </summary>
    Public Function FormattaImporto(ByVal importo As String) As String
        Try
            If importo Is Nothing Then Return Nothing
            If Len(importo) = 1 Then
                FormattaImporto = "0,0" & importo
            ElseIf Len(importo) = 2 Then
                FormattaImporto = "0," & importo
            Else
                FormattaImporto = importo.Insert(importo.Length - 2, ",")
            End If
        Catch
            FormattaImporto = "0,00"
        End Try

    End Function
    ''' <summary>
    ''' Three implied decimals. "5" gives "0,005", "25" "0,025", "1500" "1,500". A value longer than
    ''' three digits that ends in "000" is shown as a whole number, so "2000" gives "2", while "000"
    ''' itself gives "0,000". Nothing or an empty string throws and yields "0".
    ''' </summary>
    Public Function FormattaQuantita(ByVal quantita As String) As String
        Try


            ' Length above three is tested first, so this whole-number shortcut never applies to
            ' "000".
            If quantita.Length > 3 AndAlso quantita.Substring(quantita.Length - 3, 3) = "000" Then
                FormattaQuantita = quantita.Substring(0, quantita.Length - 3)

            ElseIf quantita = "0" Then
                FormattaQuantita = quantita

            ElseIf quantita.Length = 1 Then
                FormattaQuantita = "0,00" & quantita

            ElseIf quantita.Length = 2 Then
                FormattaQuantita = "0,0" & quantita
            ElseIf quantita.Length = 3 Then
                FormattaQuantita = "0," & quantita
            Else
                FormattaQuantita = quantita.Insert(quantita.Length - 3, ",")
            End If
        Catch
            FormattaQuantita = "0"
        End Try
    End Function

    ''' <summary>
    ''' Keeps the first character and replaces all the others with zeros, for example "4750" gives
    ''' "4000". Strings of length zero or one, and Nothing, come back unchanged.
    ''' </summary>
    Public Function FormattaLimite(ByVal valore As String) As String
        Dim fl As String
        If Len(valore) > 1 Then
            fl = valore.Substring(0, 1)
            For u As Short = 1 To valore.Length - 1
                fl = fl + "0"
            Next
            Return (fl)
        Else
            Return (valore)
        End If
    End Function

    ''' <summary>
    ''' Three implied decimals plus a percent sign: "5" gives "0,005 %", "1250" gives "1,250 %".
    ''' Nothing matches no length test and is returned as Nothing, without the suffix.
    ''' </summary>
    Public Function FormattaPercentuale(ByVal valore As String) As String
        FormattaPercentuale = valore
        If Len(valore) = 1 Then
            FormattaPercentuale = "0,00" & valore
        End If

        If Len(valore) = 2 Then
            FormattaPercentuale = "0,0" & valore
        End If

        If Len(valore) = 3 Then
            FormattaPercentuale = "0," & valore
        End If

        If Len(valore) > 3 Then
            FormattaPercentuale = valore.Insert(valore.Length - 3, ",")
        End If

        If FormattaPercentuale IsNot Nothing Then
            FormattaPercentuale = FormattaPercentuale & " %"
        End If
    End Function

    ''' <summary>
    ''' Two implied decimals plus a percent sign: "4" gives "0,04 %", "2200" gives "22,00 %". The
    ''' suffix is appended unconditionally, so Nothing gives " %".
    ''' </summary>
    Public Function FormattaIva(ByVal valore As String) As String
        FormattaIva = valore
        If Len(valore) = 1 Then
            FormattaIva = "0,0" & valore
        End If

        If Len(valore) = 2 Then
            FormattaIva = "0," & valore
        End If

        If Len(valore) > 2 Then
            FormattaIva = valore.Insert(valore.Length - 2, ",")
        End If

        FormattaIva = FormattaIva & " %"
    End Function

    ''' <summary>
    ''' Reverses the Formatta functions by removing commas and percent signs, trimming spaces and
    ''' then leading zeros. "0,05 %" becomes "5", "22,00 %" becomes "2200", and "0,00" becomes an
    ''' empty string.
    ''' </summary>
    Public Function PulisciCampo(ByVal valore As String) As String
        Dim tmp As String
        tmp = Replace(valore, ",", "")
        tmp = Replace(tmp, "%", "")
        PulisciCampo = Trim(tmp)
        PulisciCampo = PulisciCampo.TrimStart("0")

    End Function

    ''' <summary>
    ''' Returns the loaded object and also stores it in the ByRef obj. On any read or format error
    ''' it closes the reader, warns the user and returns Nothing, leaving obj as it was passed in.
    ''' </summary>
    Public Function DeSerial(ByVal nomeFile As String, ByRef obj As Object) As Object

        ' Runs before the file is read, so arrayOpzioniGenerali reflects the cfg in memory at call
        ' time, not the configuration being loaded.
        Call CaricaArrayOpzioniGenerali()

        Dim sr As New XmlTextReader(nomeFile)
        ' With no resolver, external resources referenced by the XML are not fetched while
        ' parsing.
        sr.XmlResolver = Nothing
        Try
            Dim xmlSer As New System.Xml.Serialization.XmlSerializer(obj.GetType)
            obj = xmlSer.Deserialize(sr)
            sr.Close()
        Catch
            sr.Close()
            MsgBox("Il file XML selezionato non contiene una configurazione ECR corretta!", MsgBoxStyle.Critical, "Attenzione!")
            Return Nothing
        End Try
        DeSerial = obj
    End Function

#End Region

#Region "Funzioni di gestione"

    ''' <summary>
    ''' The parameters are late-bound (Option Strict Off), so any control with Items, BackColor and
    ''' SelectedItem works. The counts of departments, modifiers and payments come from
    ''' ModelloSelezionato.maxRecord, and a missing cfg entry is shown as a numbered placeholder
    ''' starting at 1.
    ''' </summary>
    Public Sub InitListeTasti(ByVal lstReparti As Object, ByVal lstModificatori As Object, ByVal lstPagamenti As Object, ByVal lstTerminatori As Object)
        Dim i As Short
        For i = 0 To ModelloSelezionato.maxRecord(FILE_REPARTI) - 1
            If cfg.Reparti(i) Is Nothing Then
                lstReparti.Items.Add("REPARTO " & (i + 1).ToString)
            Else
                lstReparti.Items.Add(cfg.Reparti(i).Descrizione)
            End If
        Next

        For i = 0 To ModelloSelezionato.maxRecord(FILE_MODIFICATORI) - 1
            If cfg.Modificatori(i) Is Nothing Then
                lstModificatori.Items.Add("MOD. " & (i + 1).ToString)
            Else
                lstModificatori.Items.Add(cfg.Modificatori(i).Descrizione)
            End If
        Next
        ' Added after the maxRecord(FILE_MODIFICATORI) modifiers, so its index is
        ' maxRecord(FILE_MODIFICATORI). Modificatori_Click turns that index into code 98.
        lstModificatori.Items.Add("ANN.SCONTR")

        For i = 0 To ModelloSelezionato.maxRecord(FILE_PAGAMENTI) - 1
            If cfg.Pagamenti(i) Is Nothing Then
                lstPagamenti.Items.Add("TEN. " & (i + 1).ToString)
            Else
                lstPagamenti.Items.Add(cfg.Pagamenti(i).Descrizione)
            End If
        Next

        ' Stops at the " " marker, so each list index equals the tipoTastiECR index that
        ' Terminatori_Click reads.
        For i = 0 To 999
            If tipoTastiPC(i) = " " Then Exit For
            lstTerminatori.Items.Add(tipoTastiPC(i))
        Next

        ' These colours match GetColorTasto, so a key parsed back later is painted like the list
        ' it came from.
        lstReparti.BackColor = Color.Yellow
        lstModificatori.BackColor = Color.LightCoral
        lstPagamenti.BackColor = Color.LightBlue
        lstTerminatori.BackColor = Color.LightGreen

        lstReparti.SelectedItem = Nothing
        lstModificatori.SelectedItem = Nothing
        lstPagamenti.SelectedItem = Nothing

    End Sub
    ''' <summary>
    ''' Appends a 1-based department code: the third entry (index 2) gives "[3-REP]".
    ''' ElaboraTastoDaEcr subtracts 1 to reach cfg.Reparti. With nothing selected, SelectedIndex is
    ''' -1 and the code is "[0-REP]".
    ''' </summary>
    Public Sub Reparti_Click(ByVal TextBox1 As Object, ByVal lstReparti As Object, ByVal lstModificatori As Object, ByVal lstPagamenti As Object, ByVal lstTerminatori As Object)

        If noTerm Then
            MsgBox("Sequenza errata.")
        Else
            If primoTasto Then
                TextBox1.Text = ""
            End If

            primoTasto = False
            TextBox1.Text = TextBox1.Text + "[" + (lstReparti.SelectedIndex + 1).ToString + "-REP]"
            noNum = True
            noTerm = True
        End If

        ' The four selections are cleared whether or not the click was accepted.
        lstReparti.SelectedItem = Nothing
        lstModificatori.SelectedItem = Nothing
        lstPagamenti.SelectedItem = Nothing
        lstTerminatori.SelectedItem = Nothing

    End Sub

    ''' <summary>
    ''' Unlike departments and payments, the modifier code is 0-based: the third entry gives
    ''' "[2-MOD]". ElaboraTastoDaEcr uses that number directly as the cfg.Modificatori index and
    ''' adds 1 only for the placeholder label.
    ''' </summary>
    Public Sub Modificatori_Click(ByVal TextBox1 As Object, ByVal lstReparti As Object, ByVal lstModificatori As Object, ByVal lstPagamenti As Object, ByVal lstTerminatori As Object)
        If noTerm Then
            MsgBox("Sequenza errata.")
        Else
            If primoTasto Then
                TextBox1.Text = ""
            End If
            primoTasto = False
            If lstModificatori.SelectedIndex >= ModelloSelezionato.maxRecord(FILE_MODIFICATORI) Then
                TextBox1.Text = TextBox1.Text + "[98-MOD]"
            Else
                TextBox1.Text = TextBox1.Text + "[" + lstModificatori.SelectedIndex.ToString + "-MOD]"
            End If

            noNum = True
            noTerm = True
        End If

        lstReparti.SelectedItem = Nothing
        lstModificatori.SelectedItem = Nothing
        lstPagamenti.SelectedItem = Nothing
        lstTerminatori.SelectedItem = Nothing


    End Sub

    ''' <summary>
    ''' 1-based like departments: the second payment (index 1) gives "[2-TEN]", which
    ''' ElaboraTastoDaEcr maps back to cfg.Pagamenti(1).
    ''' </summary>
    Public Sub Pagamenti_Click(ByVal TextBox1 As Object, ByVal lstReparti As Object, ByVal lstModificatori As Object, ByVal lstPagamenti As Object, ByVal lstTerminatori As Object)

        If noTerm Then
            MsgBox("Sequenza errata.")
        Else
            If primoTasto Then
                TextBox1.Text = ""
            End If
            primoTasto = False
            TextBox1.Text = TextBox1.Text + "[" + (lstPagamenti.SelectedIndex + 1).ToString + "-TEN]"
            noNum = True
            noTerm = True
        End If


        lstReparti.SelectedItem = Nothing
        lstModificatori.SelectedItem = Nothing
        lstPagamenti.SelectedItem = Nothing
        lstTerminatori.SelectedItem = Nothing


    End Sub
    ''' <summary>
    ''' Appends the bare three-letter code without brackets, for example index 11 appends "SBT".
    ''' This relies on the list order set by InitListeTasti.
    ''' </summary>
    Public Sub Terminatori_Click(ByVal TextBox1 As Object, ByVal lstReparti As Object, ByVal lstModificatori As Object, ByVal lstPagamenti As Object, ByVal lstTerminatori As Object)
        If noTerm Then
            MsgBox("Sequenza errata.")
        Else
            If primoTasto Then
                TextBox1.Text = ""
            End If
            primoTasto = False
            TextBox1.Text = TextBox1.Text + tipoTastiECR(lstTerminatori.SelectedIndex)
            noNum = True
            noTerm = True
        End If


        lstReparti.SelectedItem = Nothing
        lstModificatori.SelectedItem = Nothing
        lstPagamenti.SelectedItem = Nothing
        lstTerminatori.SelectedItem = Nothing

    End Sub
#End Region

#Region "Funzioni di interpretazione"
    ''' <summary>
    ''' Parses one key code in this order: a single digit, a bare three-letter code, a bracketed
    ''' direct key, then digits followed by a bracketed key or by a code. Each branch returns at its
    ''' end.
    ''' </summary>
    Public Function ElaboraTastoDaEcr(ByVal codiceTasto As String) As TipoTasto

        Dim cod As String
        Dim i As Short
        Dim a As Short
        Dim ret As TipoTasto = New TipoTasto

        codiceTasto = Trim(codiceTasto)


        If codiceTasto.Length = 1 AndAlso codiceTasto(0) >= "0"c And codiceTasto(0) <= "9"c Then
            ret.CodificaPC = codiceTasto
            ret.Descrizione = codiceTasto
            ret.ParteNumerica = codiceTasto
            ret.Tipo = T_NUMERICO
            Return ret
        End If

        ' A three-letter code with no match returns ret without setting Tipo or a description.
        If codiceTasto.Length = 3 Then
            For i = 0 To 999
                If tipoTastiECR(i) = "   " Then Exit For
                If tipoTastiECR(i) = codiceTasto Then
                    ret.CodificaPC = tipoTastiECR(i)
                    ret.Descrizione = tipoTastiPC(i)
                    ret.Tipo = T_TERMINATORE
                    ret.IndiceTerminatore = CercaTasto(codiceTasto)
                    Return ret
                End If
            Next
            Return ret
        End If

        Try
            ' Accepts any first character at or above '['. For "[12-REP]", InStr gives the 1-based
            ' position 4 of '-', Substring(1, 2) gives "12", and Substring(4, 3) gives "REP". Any
            ' exception in this branch is swallowed, and parsing continues with the digit-prefix
            ' path below.
            If codiceTasto(0) >= "["c Then
                a = InStr(1, codiceTasto, "-", CompareMethod.Binary)
                ret.NumeroTastoDiretto = codiceTasto.Substring(1, a - 2)
                cod = codiceTasto.Substring(a, 3)
                ret.Tipo = T_TERMINATORE
                ret.IndiceTerminatore = CercaTasto(cod)

                If (cod = "MOD") Then
                    If ret.NumeroTastoDiretto = 98 Then
                        ret.Descrizione = "ANN.SCONTR."
                    Else
                        If Not cfg.Modificatori(ret.NumeroTastoDiretto) Is Nothing Then
                            ret.Descrizione = cfg.Modificatori(ret.NumeroTastoDiretto).Descrizione
                        Else
                            ' Str puts a leading space before a non-negative number, so modifier 2
                            ' with no cfg entry is labelled "MOD.  3".
                            ret.Descrizione = tipoTastiPC(ret.IndiceTerminatore) & Str(ret.NumeroTastoDiretto + 1)
                        End If

                    End If
                End If

                If (cod = "REP") Then
                    If Not cfg.Reparti(ret.NumeroTastoDiretto - 1) Is Nothing Then
                        ret.Descrizione = cfg.Reparti(ret.NumeroTastoDiretto - 1).Descrizione
                    Else
                        ret.Descrizione = tipoTastiPC(ret.IndiceTerminatore) & Str(ret.NumeroTastoDiretto)
                    End If
                End If

                If (cod = "TEN") Then
                    If Not cfg.Pagamenti(ret.NumeroTastoDiretto - 1) Is Nothing Then
                        ret.Descrizione = cfg.Pagamenti(ret.NumeroTastoDiretto - 1).Descrizione
                    Else
                        ret.Descrizione = tipoTastiPC(ret.IndiceTerminatore) & Str(ret.NumeroTastoDiretto)
                    End If
                End If
                Return ret
            End If
        Catch
        End Try

        ' Finds the first non-digit. For "3[2-REP]", i becomes 1, ParteNumerica becomes "3", and
        ' the rest is "[2-REP]".
        For i = 0 To 199
            If codiceTasto(i) < "0"c Or codiceTasto(i) > "9"c Then Exit For
        Next
        ret.ParteNumerica = codiceTasto.Substring(0, i)
        cod = codiceTasto.Substring(i)
        If (cod(0) = "[") Then
            'dopo c'e' il tasto diretto seguito da un terminatore
            a = InStr(1, cod, "-", CompareMethod.Binary)
            ret.NumeroTastoDiretto = cod.Substring(1, a - 2)
            cod = cod.Substring(a, 3)
            ret.Tipo = T_MACRO
            ret.IndiceTerminatore = CercaTasto(cod)
            ' The worked example gives "3 REP. 2", since tipoTastiPC(15) is "REP. ".
            ret.Descrizione = ret.ParteNumerica & " " & tipoTastiPC(ret.IndiceTerminatore) & ret.NumeroTastoDiretto
            Return ret
        Else
            ' For "5SBT", ParteNumerica is "5", cod is "SBT" and the description is "5 SUBTOT". A
            ' code that CercaTasto cannot find falls back to index 0, "AVN".
            ret.CodificaPC = tipoTastiECR(CercaTasto(cod))
            ret.IndiceTerminatore = CercaTasto(cod)
            ret.Descrizione = ret.ParteNumerica & " " & tipoTastiPC(ret.IndiceTerminatore)
            ret.Tipo = T_MACRO
            Return ret
        End If

    End Function

    ''' <summary>
    ''' Linear search of tipoTastiECR. With no match, Exit Function at the marker returns the
    ''' default 0, which callers cannot tell apart from a real match on "AVN".
    ''' </summary>
    Public Function CercaTasto(ByVal cod As String) As Short

        Dim i As Int16

        For i = 0 To 999
            If tipoTastiECR(i) = "   " Then Exit Function
            If tipoTastiECR(i) = cod Then Return i
        Next
    End Function

#End Region

#Region "Funzioni FI"

    ''' <summary>
    ''' Digits are light yellow. Terminators follow the list colours: REP yellow, TEN light blue,
    ''' MOD light coral (VOI and RES as well), "00" light yellow like digits, and all others light
    ''' green. Macros are pink. Any other Tipo falls out of the Select and returns the default Color
    ''' value.
    ''' </summary>
    Public Function GetColorTasto(ByVal key As TipoTasto) As Color
        Select Case key.Tipo
            Case T_NUMERICO
                Return Color.LightYellow
            Case T_TERMINATORE
                If key.IndiceTerminatore = 6 Or key.IndiceTerminatore = 7 Or key.IndiceTerminatore = 16 Then
                    Return Color.LightCoral
                ElseIf key.IndiceTerminatore = 19 Then
                    Return Color.LightYellow
                ElseIf key.IndiceTerminatore = 15 Then
                    Return Color.Yellow
                ElseIf key.IndiceTerminatore = 17 Then
                    Return Color.LightBlue
                Else
                    Return Color.LightGreen
                End If
            Case T_MACRO
                Return Color.Pink
        End Select
    End Function

    Public Function CaricaOpzione(ByVal opzione As Boolean) As String
        'restituisce un carattere per la codifica Tx di un elemento dell'opzioni-autorizzazioni
        If opzione Then
            CaricaOpzione = "S"
        Else
            CaricaOpzione = "N"
        End If
    End Function

    ''' <summary>
    ''' Adds the ';' that ends each command string.
    ''' </summary>
    Public Function TxCmd(ByVal cmd As String) As String
        TxCmd = cmd + ";"
    End Function

    ''' <summary>
    ''' The three ZERO7 variants share one image, both Smarty variants share another, and any other
    ''' model gets the One image.
    ''' </summary>
    Public Function CaricaImmagineModelloTx(ByVal tasto As Button) As Integer

        If ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO7 Or ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO71 Or ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO7G Then
            tasto.Image = My.Resources.zero7_img_Tx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SELFY Then
            tasto.Image = My.Resources.SF_Tx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SMARTY Then
            tasto.Image = My.Resources.Smarty_Tx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SMARTY_PM Then
            tasto.Image = My.Resources.Smarty_Tx
        Else
            tasto.Image = My.Resources.One_Tx
        End If

    End Function

    Public Function CaricaImmagineModelloRx(ByVal tasto As Button) As Integer
        If ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO7 Or ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO71 Or ModelloSelezionato.Modello = ModelloECR.MODELLO_ZERO7G Then
            tasto.Image = My.Resources.zero7_img_Rx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SELFY Then
            tasto.Image = My.Resources.SF_Rx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SMARTY Then
            tasto.Image = My.Resources.Smarty_Rx
        ElseIf ModelloSelezionato.Modello = ModelloECR.MODELLO_SMARTY_PM Then
            tasto.Image = My.Resources.Smarty_Rx
        Else
            tasto.Image = My.Resources.One_Rx
        End If

    End Function

    ''' <summary>
    ''' For each non-null option at positions 0 to 40 that also exist in the array, Valore is copied
    ''' into arrayOpzioniGenerali at the option's Indice. For example, an option at position 3 with
    ''' Indice 12 sets slot 12. An Indice outside 0 to 50 throws.
    ''' </summary>
    Public Sub CaricaArrayOpzioniGenerali()
        Dim i As Integer
        For i = 0 To 40
            If i < cfg.OpzioniGenerali.Length AndAlso Not cfg.OpzioniGenerali(i) Is Nothing Then
                arrayOpzioniGenerali(cfg.OpzioniGenerali(i).Indice) = cfg.OpzioniGenerali(i).Valore
            End If
        Next
    End Sub

    ''' <summary>
    ''' The reverse copy of CaricaArrayOpzioniGenerali, limited to positions 0 to 39 (MAX_OPZIONI
    ''' entries). Each option reads back the slot named by its own Indice.
    ''' </summary>
    Public Sub ScaricaArrayOpzioniGenerali()
        Dim i As Integer
        For i = 0 To 39
            If i < cfg.OpzioniGenerali.Length AndAlso Not cfg.OpzioniGenerali(i) Is Nothing Then
                cfg.OpzioniGenerali(i).Valore = arrayOpzioniGenerali(cfg.OpzioniGenerali(i).Indice)
            End If
        Next
    End Sub

    ''' <summary>
    ''' On conversion, the ByRef path is replaced with the converted file's path, so callers go on
    ''' to use the converted image.
    ''' </summary>
    Public Sub RidimensionaImmagine(ByRef fileOriginale As String)
        Dim newImage As Bitmap

        Dim img As Image = Image.FromFile(fileOriginale)
        Dim fileConvertito As String

        ' Conversion runs only when the size or the one-bit pixel format differ from
        ' numPixelWidth x numPixelHeight. Otherwise the path is left unchanged.
        If Not img.Size.Height = numPixelHeight Or Not img.Size.Width = numPixelWidth Or Not img.PixelFormat = Imaging.PixelFormat.Format1bppIndexed Then
            ' Image.FromFile keeps its file locked until disposed, and img is still open here, so
            ' when the input is already ImgConv.bmp the output goes to ImgConv2.bmp instead of
            ' overwriting it.
            fileConvertito = cartellaLavoro & "\ImgConv.bmp"
            If fileConvertito = fileOriginale Then
                fileConvertito = cartellaLavoro & "\ImgConv2.bmp"
            End If

            Dim original As Bitmap = Image.FromFile(fileOriginale)


            Dim size As New Size(numPixelWidth, numPixelHeight)


            newImage = New Bitmap(size.Width, size.Height)

            Dim ResGraphics As Graphics
            ResGraphics = Graphics.FromImage(newImage)
            ' The picture is stretched to the target size on a default 32-bit ARGB bitmap, without
            ' keeping its aspect ratio.
            ResGraphics.DrawImage(original, New Rectangle(0, 0, size.Width, size.Height))
            original.Dispose()

            ResGraphics.Dispose()
            ' One Integer per pixel in row order. A 32-bit row has no padding, so pixel (x, y)
            ' sits at y * width + x, the layout that CreateBitmap decodes.
            Dim sourceImg(size.Width * size.Height - 1) As Integer

            Dim rect As New Drawing.Rectangle(0, 0, numPixelWidth, numPixelHeight)
            Dim bmpData As Drawing.Imaging.BitmapData = newImage.LockBits(rect, Drawing.Imaging.ImageLockMode.ReadOnly, Drawing.Imaging.PixelFormat.Format32bppArgb)
            System.Runtime.InteropServices.Marshal.Copy(bmpData.Scan0, sourceImg, 0, sourceImg.Length)
            newImage.UnlockBits(bmpData)
            newImage.Dispose()


            Dim newBmp As Bitmap = CreateBitmap(sourceImg, size)

            newBmp.Save(fileConvertito, Imaging.ImageFormat.Bmp)
            newBmp.Dispose()

            fileOriginale = fileConvertito

        End If

        img.Dispose()
    End Sub

    ''' <summary>
    ''' Only pixels equal to -1 (opaque white, all ARGB bits set) get a set bit. Every other colour
    ''' stays 0, the first entry of the default one-bit palette.
    ''' </summary>
    Private Function CreateBitmap(ByVal sourcePixels As Integer(), ByVal newSize As Size) As Bitmap
        Dim bmp As New Bitmap(newSize.Width, newSize.Height, Imaging.PixelFormat.Format1bppIndexed)

        ' get the data reference to the destination image
        Dim rect As New Rectangle(0, 0, newSize.Width, newSize.Height)
        Dim bmpData As Imaging.BitmapData = bmp.LockBits(rect, System.Drawing.Imaging.ImageLockMode.WriteOnly, System.Drawing.Imaging.PixelFormat.Format1bppIndexed)

        Dim data((bmpData.Stride * bmpData.Height) - 1) As Byte

        For n As Integer = 0 To sourcePixels.Length - 1

            If sourcePixels(n) = -1 Then

                Dim x As Integer = n Mod bmp.Width
                Dim y As Integer = n \ bmp.Width
                ' Stride includes the row padding, so rows are addressed by Stride rather than by
                ' width divided by 8.
                Dim byteOffset As Integer = y * bmpData.Stride
                byteOffset += x \ 8
                ' Bits run from the most significant end: x = 10 goes to byte 1 of the row with
                ' mask &H80 >> 2 = &H20.
                Dim bitMask As Byte = &H80 >> (x Mod 8)

                data(byteOffset) = data(byteOffset) Or bitMask
            End If

        Next

        'copy directly to image buffer, the system handles this in a fast way
        System.Runtime.InteropServices.Marshal.Copy(data, 0, bmpData.Scan0, data.Length)

        ' Unlock the bits.
        bmp.UnlockBits(bmpData)

        Return bmp

    End Function

#End Region


    ''' <summary>
    ''' Record-type indices passed to ModelloSelezionato.maxRecord. This module uses FILE_REPARTI,
    ''' FILE_MODIFICATORI and FILE_PAGAMENTI.
    ''' </summary>
    Public Const FILE_INTESTAZIONE = 0
    Public Const FILE_CORTESIA = 1
    Public Const FILE_REPARTI = 2
    Public Const FILE_MODIFICATORI = 3
    Public Const FILE_PAGAMENTI = 4
    Public Const FILE_IVA = 5
    Public Const FILE_ARTICOLI = 6
    Public Const FILE_OPZIONI = 7
    Public Const FILE_AUTORIZZAZIONI = 8
    Public Const FILE_CLIENTI = 9
    Public Const FILE_MESPUB = 10
    Public Const FILE_TASTIERA = 11
    Public Const FILE_CASSIERI = 12

    Public Const MAX_REPARTI = 40
    Public Const MAX_ARTICOLI = 130
    Public Const MAX_CLIENTI = 50
    Public Const MAX_MODIFICATORI = 13
    Public Const MAX_PAGAMENTI = 8
    Public Const MAX_IVE = 6
    Public Const MAX_LINEE_INTESTAZIONE = 8
    Public Const MAX_OPZIONI_REV1 = 12
    Public Const MAX_OPZIONI_REV2 = 13
    Public Const MAX_OPZIONI = 40
    Public Const MAX_CASSIERI = 16
    Public Const MAX_AUTORIZZAZIONI = 10
    Public Const MAX_TASTI = 56
    Public Const MAX_MESPUB = 16
    Public Const MAX_CORTESIA = 4
End Module
