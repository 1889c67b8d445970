' Manages a fixed-size table of articles for a cash register model. The table is edited in a grid,
' stored as an XML file, imported from an Access database, and sent to or read from the register
' over a link session. The shared list cfgArt.ArticoliEsp always holds exactly
' ModelloSelezionato.maxArticoliEsp slots, and its list index is the slot number minus one. Every
' exchange with the register opens with InizioCollegamento and ends with com.FineLD, or with
' com.Close after a failed send. Long loops call DoEvents and stop once cmdInterrompi is hidden. A
' timer polls for barcodes read by the scanner and writes them into the grid.
Imports System.Xml
Imports System.Xml.Serialization

Public Class frmArticoliEsp

    Public Const TitoloFormArticoli As String = "Gestione ARTICOLI"

    'GESTIONE CFG XML
    Dim reader As XmlTextReader
    Dim writer As XmlTextWriter
    Dim serializer As XmlSerializer

    ''' <summary>
    ''' Set from chkModificati at the start of each transmission; when True only slots flagged
    ''' Modificato are sent.
    ''' </summary>
    Dim SoloModificati As Boolean
    ''' <summary>
    ''' True means a scanned code is written into a slot (Inserimento); False means the scan only
    ''' moves the grid to the matching article (Modifica).
    ''' </summary>
    Dim flagInserimentoCodici As Boolean
    ''' <summary>
    ''' Last message received from the register in RichiestaArticoli; the receive loop ends when it
    ''' starts with "FD".
    ''' </summary>
    Private msgPLU As String
    Dim trasmissioneInterrotta As Boolean

    Dim fileDbExt As String

    Private Sub frmArticoliEsp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The adapters are filled only when db.mdb exists in the working folder, so
        ' tsbImportaDB_Click has rows to read.
        fileDbExt = cartellaLavoro & "\db.mdb"
        If System.IO.File.Exists(fileDbExt) Then
            Me.INCROCITableAdapter.Fill(Me.DbDataSet.INCROCI)
            Me.ARTPROTableAdapter.Fill(Me.DbDataSet.ARTPRO)
            Me.INCROCITableAdapter.Fill(Me.DbDataSet.INCROCI)
            Me.ARTPROTableAdapter.Fill(Me.DbDataSet.ARTPRO)
        End If

        'CARICO IMMAGINI MODELLI CASSA
        CaricaImmagineModelloRx(cmdRicevi)
        CaricaImmagineModelloTx(cmdTrasmetti)

        'APERTURA AUTOMATICA FILE DEFAULT
        fileArticoli = cartellaLavoro & "\Articoli.xml"
        ' The default Articoli.xml is opened if present; otherwise an empty archive with every
        ' slot numbered is built, so the grid always has a full list.
        If System.IO.File.Exists(fileArticoli) Then
            ApriArchivioArticoli()
        Else
            NuovoArchivioArticoli()
        End If
        ArticoliEspBindingSource.DataSource = cfgArt.ArticoliEsp

        ' Scanner settings come from scanner.xml in the current directory. Any failure, including
        ' a missing file, keeps the existing scan object unchanged. XmlResolver is cleared so no
        ' external resources such as DTDs are fetched while parsing.
        Try
            reader = New XmlTextReader("scanner.xml")
            reader.XmlResolver = Nothing
            ' The serializer is built from scan's runtime type, so scan must already exist; if it
            ' doesn't, the exception is caught below.
            serializer = New XmlSerializer(scan.GetType)
            scan = CType(serializer.Deserialize(reader), Scanner)
            reader.Close()
        Catch
            reader.Close()
        End Try
        lblStatoInserimento.Text = ""
        ' The form starts in insertion mode, matching the default of flagInserimentoCodici.
        flagInserimentoCodici = True
        lblStatoScanner.Text = "SCANNER non attivo"
        ' If this turns the box on, chkScannerAbilitato_CheckedChanged runs and opens the scanner
        ' port.
        chkScannerAbilitato.Checked = serialP.ScannerAbilitato

    End Sub

    Private Sub frmArticoliEsp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' The timer runs only after scan.Open succeeded in chkScannerAbilitato_CheckedChanged,
            ' so it marks whether the scanner port needs closing.
            If tmrScanner.Enabled = True Then
                scan.Close()
            End If
            com.Close()
        Catch
        End Try
        Me.Dispose()
    End Sub

    Private Sub cmdTrasmetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrasmetti.Click
        Dim Articolo As Integer = 0
        Dim currRecord As Integer = 0
        Dim result As Boolean = True
        trasmissioneInterrotta = False

        SoloModificati = False
        If chkModificati.Checked Then SoloModificati = True

        If InizioCollegamento() Then
            ProgressBar1.Maximum = ModelloSelezionato.maxArticoliEsp
            dgArticoli.RowTemplate.DefaultCellStyle.BackColor = Color.LightSkyBlue
            dgArticoli.Refresh()
            lblRecordTX.Text = ""
            lblRecordTX.Visible = True
            cmdInterrompi.Visible = True

            ' The "XP" header must be accepted before any article record is sent; if it is
            ' refused, no records go out, but the archive is still saved and the link is closed
            ' below.
            If com.Trasmetti("XP" & dataCript & REV_BELVETO) Then
                For Articolo = 1 To ModelloSelezionato.maxArticoliEsp
                    ' DoEvents lets a click on cmdInterrompi run; that handler hides the button,
                    ' and the check on the next line ends the loop.
                    Application.DoEvents()
                    ProgressBar1.Value = Articolo
                    If cmdInterrompi.Visible = False Then Exit For

                    ' Slots with no code, no description and a zero price are skipped, so empty
                    ' slots are never sent to the register.
                    If (cfgArt.ArticoliEsp(Articolo - 1).Codice <> "" Or _
                                cfgArt.ArticoliEsp(Articolo - 1).Descrizione <> "" Or _
                                cfgArt.ArticoliEsp(Articolo - 1).Prezzo <> 0) AndAlso _
                                Not (cfgArt.ArticoliEsp(Articolo - 1) Is Nothing) Then
                        If SoloModificati = False Or cfgArt.ArticoliEsp(Articolo - 1).Modificato = True Then
                            Try
                                'Invio solo i record che sono stati modificati
                                buffTX = TxCmd("PL")
                                ' Each record is semicolon-separated. For slot 5 with description
                                ' "PANE" and Reparto 2, the record continues "5;PANE" padded to
                                ' LUNGH_DESCR, then ";2;", then the cleaned price. Code, enabled
                                ' flag and the model-dependent fields follow.
                                buffTX = buffTX & Articolo.ToString & ";" _
                                        & cfgArt.ArticoliEsp(Articolo - 1).Descrizione.PadRight(LUNGH_DESCR) _
                                        & ";" & cfgArt.ArticoliEsp(Articolo - 1).Reparto _
                                        & ";" & PulisciCampo(cfgArt.ArticoliEsp(Articolo - 1).Prezzo) & ";"
                                ' A code of Nothing is sent as "0". An empty string is padded to
                                ' 13 spaces instead.
                                If cfgArt.ArticoliEsp(Articolo - 1).Codice Is Nothing Then
                                    buffTX = buffTX & "0" & ";"
                                Else
                                    buffTX = buffTX & cfgArt.ArticoliEsp(Articolo - 1).Codice.PadRight(13) & ";"
                                End If
                                buffTX = buffTX & CaricaOpzione(cfgArt.ArticoliEsp(Articolo - 1).Abilitato) & ";"
                                ' The optional second price and double-height flag are added only
                                ' for models that support them. AggiornaArticoli detects the same
                                ' fields by the number of parts in the received record.
                                If ModelloSelezionato.DoppioPrezzo Then
                                    buffTX = buffTX & PulisciCampo(cfgArt.ArticoliEsp(Articolo - 1).Prezzo2) & ";"
                                End If
                                If ModelloSelezionato.ArticoliDoppiaAltezza Then
                                    buffTX = buffTX & CaricaOpzione(cfgArt.ArticoliEsp(Articolo - 1).DoppiaAltezza) & ";"
                                End If
                                result = com.Trasmetti(buffTX)
                                currRecord = currRecord + 1
                            Catch
                                MsgBox("errore")
                                result = False
                            End Try
                            ' The first failed send ends the loop. The failing slot keeps its
                            ' Modificato flag because the line that clears it is skipped.
                            If result = False Then Exit For

                        End If
                        ' The flag is cleared for every non-empty slot reached, whether or not it
                        ' was actually sent.
                        cfgArt.ArticoliEsp(Articolo - 1).Modificato = False
                    End If
                    lblRecordTX.Text = "Record N. :   " & currRecord.ToString
                Next
            End If
            ProgressBar1.Value = 0
            ArticoliEspBindingSource.DataSource = cfgArt.ArticoliEsp
            dgArticoli.Refresh()
            ' Saving here writes the cleared Modificato flags to the XML file, so the next "only
            ' modified" send skips these slots.
            SalvaArchivioArticoli()
            ' A clean run closes the session with FineLD. After a failed send, the port is just
            ' closed.
            If result = True Then
                com.FineLD()
            Else
                com.Close()
            End If
        End If
        cmdInterrompi.Visible = False
    End Sub

    Private Sub cmdRicevi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRicevi.Click
        trasmissioneInterrotta = False

        ProgressBar1.Maximum = ModelloSelezionato.maxArticoliEsp
        If InizioCollegamento() Then
            ' RichiestaArticoli returns True only when the query was sent, so FineLD is called
            ' only for a session that actually started.
            Dim chiudiLD As Boolean = RichiestaArticoli()
            ProgressBar1.Value = ModelloSelezionato.maxArticoliEsp
            If chiudiLD Then
                com.FineLD()
            End If
            ' Setting Value may throw, for example if the maximum changed meanwhile, so the error
            ' is ignored.
            Try
                ProgressBar1.Value = 0
            Catch
            End Try

            ArticoliEspBindingSource.DataSource = cfgArt.ArticoliEsp
            dgArticoli.Refresh()

        End If
        cmdInterrompi.Visible = False
    End Sub

    Function RichiestaArticoli() As Boolean
        Dim conta As Integer
        Dim qry As String = ""
        ' If several boxes are checked, the later one wins: XD (configuration) overrides XM (moved
        ' articles), which overrides XT (all). The chkAzzera option is appended only to XT and XM.
        If chkRxTutto.Checked = True Then
            qry = "XT" & dataCript & REV_BELVETO & ";" & CaricaOpzione(chkAzzera.Checked)
        End If
        If chkRxMovimentati.Checked = True Then
            qry = "XM" & dataCript & REV_BELVETO & ";" & CaricaOpzione(chkAzzera.Checked)
        End If
        If chkRxConfig.Checked = True Then
            qry = "XD" & dataCript & REV_BELVETO & "0000001000000000"
        End If

        If com.Trasmetti(qry) Then
            conta = 0

            ' The loop ends on a message starting with "FD", on an empty message, or when the user
            ' hides cmdInterrompi.
            Do
                Application.DoEvents()
                If cmdInterrompi.Visible = False Then Exit Do

                msgPLU = com.AspettaMessaggio()
                If msgPLU.Length > 0 Then
                    Dim sing() As String
                    Dim Articolo As Short
                    sing = Split(msgPLU, ";")


                    ' A "PL" record carries a 1-based slot in field 1. For example, "PL;5;..."
                    ' updates list index 4.
                    If sing(0) = "PL" Then
                        Articolo = CShort(Val(sing(1)) - 1)
                        AggiornaArticoli(cfgArt.ArticoliEsp(Articolo), sing)
                        Application.DoEvents()
                        conta = conta + 1
                        'Totale Articoli Trasmessi
                    End If
                    ' "PT" records carry totals. They add to the count only when Tutto is not
                    ' checked, so under Tutto only PL records are counted.
                    If sing(0) = "PT" And _
                        (chkRxMovimentati.Checked = True Or chkRxTutto.Checked) Then
                        Articolo = CShort(Val(sing(1)) - 1)
                        AggiornaArticoliTotali(cfgArt.ArticoliEsp(Articolo), sing)
                        Application.DoEvents()
                        If chkRxTutto.Checked = False Then
                            conta = conta + 1
                        End If
                    End If

                    If chkRxTutto.Checked = True Then
                        lblRecordTX.Text = "Record N. :   " & conta.ToString
                    Else
                        lblRecordTX.Text = "Record N. :   " & conta.ToString
                    End If

                Else
                    Exit Do
                End If

            Loop While Not msgPLU.StartsWith("FD")
            ' True is returned even after an interruption, so the caller still ends the session.
            ' If the query could not be sent, the function returns the default False.
            Return True
        End If

    End Function

    ''' <summary>
    ''' Field layout: 1 slot, 2 description, 3 department, 4 price, 5 code, 6 "S" for enabled, then
    ''' optional 7 second price and 8 double height. Any parse error is swallowed, and the fields
    ''' set before it stay updated.
    ''' </summary>
    Private Sub AggiornaArticoli(ByRef obj As ArticoliEsp, ByVal sing() As String)
        Try
            obj.Indice = CShort(sing(1))
            obj.Descrizione = sing(2)
            obj.Reparto = CShort(sing(3))
            obj.Prezzo = sing(4)
            If sing(5).Length > 0 Then
                ' A code starting with Chr(17) leaves the stored code unchanged.
                If Not sing(5).Substring(0, 1) = Chr(17) Then
                    obj.Codice = sing(5)
                End If
            End If
            If sing(6) = "S" Then
                obj.Abilitato = True
            Else
                obj.Abilitato = False
            End If

            ' Split keeps the empty part after a trailing ";". So "PL;1;D;2;1,00;123;S;" gives 8
            ' parts and no second price. Adding "2,00;" gives 9 parts, and Prezzo2 is read.
            If sing.Length > 8 Then
                obj.Prezzo2 = sing(7)
            End If
            If sing.Length > 9 Then
                If sing(8) = "S" Then
                    obj.DoppiaAltezza = True
                Else
                    obj.DoppiaAltezza = False
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads "PT;slot;total;quantity". If either total field fails, both are reset to "0,00" and
    ''' "0", while Indice stays updated.
    ''' </summary>
    Private Sub AggiornaArticoliTotali(ByRef obj As ArticoliEsp, ByVal sing() As String)
        Try
            obj.Indice = CShort(sing(1))
            Try
                obj.Totale = sing(2)
                obj.Quantita = FormattaQuantita(sing(3))
            Catch
                obj.Totale = "0,00"
                obj.Quantita = "0"
            End Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Shows the record label and the stop button before the link opens, so the caller's loops can
    ''' be interrupted. The caller hides the button afterwards.
    ''' </summary>
    Private Function InizioCollegamento() As Boolean
        lblRecordTX.Text = ""
        lblRecordTX.Visible = True
        cmdInterrompi.Visible = True

        ' The scanner and the register cannot share one serial port. The user must agree to
        ' disable the scanner, or the exchange is cancelled.
        If chkScannerAbilitato.Checked = True Then
            If portaSeriale = scan.PortaSeriale Then
                Dim x
                x = MsgBox("Sulla porta seriale " & portaSeriale & " è attivo anche lo scanner. Disabilitare lo scanner e avviare la comunicazione verso la cassa?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
                If x = vbOK Then
                    ' Unchecking runs chkScannerAbilitato_CheckedChanged, which closes the scanner
                    ' port and stops the timer.
                    chkScannerAbilitato.Checked = False
                Else
                    Return False
                End If
            End If
        End If
        Return com.InizioLD(0)
    End Function

#Region "Archivio Articoli su file XML"

    Private Sub NuovoToolStripButton_Click_1(sender As Object, e As EventArgs) Handles NuovoToolStripButton.Click
        NuovoArchivioArticoli()
    End Sub

    ''' <summary>
    ''' Builds maxArticoliEsp blank slots with Indice 1 to max. This also resets the current file to
    ''' the default path, so a later save writes Articoli.xml.
    ''' </summary>
    Private Sub NuovoArchivioArticoli()
        fileArticoli = cartellaLavoro & "\Articoli.xml"
        cfgArt = New ConfigurazioneArticoli
        Dim i As Integer = 0
        For i = 0 To ModelloSelezionato.maxArticoliEsp - 1
            cfgArt.ArticoliEsp.Add(New ArticoliEsp)
            cfgArt.ArticoliEsp(i).Indice = CShort(i + 1)
        Next
        ArticoliEspBindingSource.DataSource = cfgArt.ArticoliEsp
        Me.Text = "Gestione ARTICOLI  (vuoto)"
    End Sub

    Private Sub ApriToolStripButton_Click_1(sender As Object, e As EventArgs) Handles ApriToolStripButton.Click


        openFile.Filter = "XML files (*.xml)| *.xml"
        ' The dialog opens on the current archive file.
        openFile.FileName = fileArticoli
        If openFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If openFile.FileName <> "" Then
                fileArticoli = openFile.FileName
                If System.IO.File.Exists(fileArticoli) = False Then
                    MsgBox("Il file " & fileArticoli & "  non esiste.", MsgBoxStyle.Exclamation, "Attenzione!")
                Else
                    ApriArchivioArticoli()
                End If
            End If
        End If

    End Sub

    Private Sub ApriArchivioArticoli()
        cfgArt = New ConfigurazioneArticoli
        reader = New XmlTextReader(fileArticoli)
        reader.XmlResolver = Nothing
        ' A file that does not deserialize as ConfigurazioneArticoli is replaced by a new empty
        ' archive, so cfgArt is never left half-loaded.
        Try
            serializer = New XmlSerializer(cfgArt.GetType)
            cfgArt = CType(serializer.Deserialize(reader), ConfigurazioneArticoli)
            'CHIUDO IL FILE
            reader.Close()
        Catch
            reader.Close()
            MsgBox("Il file XML selezionato non contiene una configurazione ECR corretta!", MsgBoxStyle.Exclamation, "Attenzione!")
            NuovoArchivioArticoli()
            Exit Sub
        End Try

        'FILTRO SUL NUMERO MASSIMO ARTICOLI GESTITI
        If cfgArt.ArticoliEsp.Count > ModelloSelezionato.maxArticoliEsp Then
            cfgArt.ArticoliEsp.RemoveRange(ModelloSelezionato.maxArticoliEsp, cfgArt.ArticoliEsp.Count - ModelloSelezionato.maxArticoliEsp)
        End If

        If cfgArt.ArticoliEsp.Count < ModelloSelezionato.maxArticoliEsp Then
            For i = cfgArt.ArticoliEsp.Count To ModelloSelezionato.maxArticoliEsp - 1
                cfgArt.ArticoliEsp.Add(New ArticoliEsp)
                cfgArt.ArticoliEsp(i).Indice = CShort(i + 1)
            Next
        End If

        ArticoliEspBindingSource.DataSource = cfgArt.ArticoliEsp
        Me.Text = "Gestione ARTICOLI   [" & fileArticoli & "]"

    End Sub

    Private Sub SalvaToolStripButton_Click(sender As Object, e As EventArgs) Handles SalvaToolStripButton.Click
        SalvaArchivioArticoli()
    End Sub

    Private Sub SalvaArchivioArticoli()
        ' An empty path falls back to the default Articoli.xml in the working folder.
        If fileArticoli = "" Then
            fileArticoli = cartellaLavoro & "\Articoli.xml"
        End If
        Try
            ' Writes indented UTF-8 XML and overwrites the file. Any error only shows a message.
            writer = New XmlTextWriter(fileArticoli, System.Text.Encoding.UTF8)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 4
            'SCRIVO CONFIGURAZIONE SU FILE
            serializer = New XmlSerializer(cfgArt.GetType())
            serializer.Serialize(writer, cfgArt)
            'CHIUDO IL FILE
            writer.Close()
        Catch
            MsgBox("Errore nel salvataggio della configurazione (2)!")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Column indexes follow the grid layout: 2 description, 3 EAN code, 4 department. Changing the
    ''' column order means changing these numbers.
    ''' </summary>
    Private Sub dgArticoli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticoli.CellEndEdit
        Dim appo As String
        If e.RowIndex >= 0 Then
            'Controllo inserimento caratteri oltre la dimensione massima per il campo Descrizione
            If e.ColumnIndex = 2 Then
                ' Appending "" turns a Nothing cell value into an empty string before it is
                ' truncated and uppercased.
                appo = dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value & ""
                If Len(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value) > ModelloSelezionato.LunghDescrRepPlu Then
                    MsgBox("La descrizione del Reparto non può essere più lunga di " & ModelloSelezionato.LunghDescrRepPlu.ToString & " caratteri.")
                    appo = appo.Substring(0, ModelloSelezionato.LunghDescrRepPlu)
                End If
                dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = appo.ToUpper
            End If

            If e.ColumnIndex = 4 Then
                ' A value outside 1 to the model's maximum is reset to 1.
                If Val(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value) > ModelloSelezionato.maxRecord(FILE_REPARTI) OrElse Val(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value) < 1 Then
                    MsgBox("Il Reparto di riferimento associabile deve essere un valore compreso tra 1 e " & ModelloSelezionato.maxRecord(FILE_REPARTI).ToString & ".")
                    dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = 1S
                End If
            End If

            If e.ColumnIndex = 3 Then
                appo = CStr(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value)
                If Len(appo) > 13 Then
                    MsgBox("Il codice EAN non può avere più di 13 cifre")
                    appo = appo.Substring(0, 13)
                    dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = appo
                Else
                    ' A 13-digit code starting with "2" keeps its first 7 characters and zeroes
                    ' the rest. For example, "2123456789012" becomes "2123456000000".
                    If Len(appo) = 13 AndAlso appo.StartsWith("2") Then
                        appo = appo.Substring(0, 7) & "000000"
                        dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = appo
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' The row is flagged as modified whenever any of its cells loses focus, even with no change.
    ''' Errors, such as a row index outside the list, are ignored.
    ''' </summary>
    Private Sub dgArticoli_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticoli.CellLeave
        Try
            cfgArt.ArticoliEsp(e.RowIndex).Modificato = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Price, total and second-price values without a comma are rewritten through FormattaImporto
    ''' into the cell itself, so the bound value changes, not only its display.
    ''' </summary>
    Private Sub dgArticoli_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgArticoli.CellFormatting
        Dim appo As String
        If e.RowIndex >= 0 Then

            If e.ColumnIndex = 5 Then   'PREZZO
                appo = CStr(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value)
                If InStr(appo, ",") = 0 Then dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(appo)
            End If

            If e.ColumnIndex = 6 Then   'TOTALI
                appo = CStr(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value)
                If InStr(appo, ",") = 0 Then dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(appo)
            End If

            If e.ColumnIndex = 8 Then   'PREZZO-2
                appo = CStr(dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value)
                If InStr(appo, ",") = 0 Then dgArticoli.Item(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(appo)
            End If
        End If
    End Sub

#End Region

#Region "Programmazione da tastiera codice a barre"


    Private Sub ToolStripButton2_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Switches the scanner to insertion mode; the label shows the mode to the user.
        flagInserimentoCodici = True
        lblStatoInserimento.Text = "Modalità: Inserimento"
    End Sub

    Private Sub ToolStripButton3_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Switches the scanner to edit mode, where a scan only locates the article.
        flagInserimentoCodici = False
        lblStatoInserimento.Text = "Modalità: Modifica"
    End Sub

#End Region

    Private Sub tsbElimina_Click(sender As Object, e As EventArgs) Handles tsbElimina.Click
        Dim x, Articolo, ii
        x = MsgBox("Sicuro di voler eliminare l'Articolo selezionato?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
        If x = vbOK Then
            Articolo = ArticoliEspBindingSource.Position
            For ii = 1 To dgArticoli.SelectedRows.Count
                ' A deleted article is cleared rather than removed, so the list length and slot
                ' numbers stay fixed. The slot of each selected row is cleared.
                Articolo = dgArticoli.SelectedRows(ii - 1).Index
                cfgArt.ArticoliEsp(Articolo).Codice = ""
                cfgArt.ArticoliEsp(Articolo).Abilitato = False
                cfgArt.ArticoliEsp(Articolo).Modificato = True
                cfgArt.ArticoliEsp(Articolo).Descrizione = ""
                cfgArt.ArticoliEsp(Articolo).Prezzo = 0
                ' Department 1 is the lowest value accepted by the grid check on column 4.
                cfgArt.ArticoliEsp(Articolo).Reparto = 1
                Articolo = Articolo - 1
            Next
            dgArticoli.Refresh()
        End If
    End Sub

    Private Sub ToolStripSaveAs_Click_1(sender As Object, e As EventArgs) Handles ToolStripSaveAs.Click
        saveFile.Filter = "XML files (*.xml)| *.xml"
        If saveFile.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If saveFile.FileName <> "" Then
            ' The chosen path becomes the current file for later saves.
            fileArticoli = saveFile.FileName
            Serial(fileArticoli, cfgArt)
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Same cleanup as frmArticoliEsp_FormClosed: the scanner port is closed only if its timer
        ' is running.
        Try
            If tmrScanner.Enabled = True Then
                scan.Close()
            End If
            com.Close()
        Catch
        End Try
        Me.Dispose()

        Me.Close()
    End Sub

    Private Sub tsbEliminaTuttiArticoli_Click(sender As Object, e As EventArgs) Handles tsbEliminaTuttiArticoli.Click
        Dim x
        x = MsgBox("Sicuro di voler cancellare tutti gli Articoli nella cassa?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
        If x = vbOK Then
            If InizioCollegamento() Then
                ' "DL" clears the articles on the register only; the local list is left unchanged.
                ' FineLD is called whether or not the send succeeded.
                If com.Trasmetti("DL") Then
                    MsgBox("Tutti gli Articoli sulla cassa sono stati cancellati!", MsgBoxStyle.Exclamation)
                End If
                com.FineLD()
            End If
        End If
    End Sub

    Private Sub cmdInterrompi_Click(sender As Object, e As EventArgs) Handles cmdInterrompi.Click
        ' Hiding the button is the stop signal read by the send, receive and timer loops. FineLD
        ' then ends the session.
        cmdInterrompi.Visible = False
        trasmissioneInterrotta = True
        com.FineLD()
    End Sub

#Region "SCANNER"

    Private Sub tmrScanner_Tick(sender As Object, e As EventArgs) Handles tmrScanner.Tick
        Dim irow As Integer
        Dim appo As Object
        ' A non-empty codiceBarreLetto is a pending scan. The timer is stopped while it is
        ' handled, so the MsgBox and the grid updates cannot process the same code twice.
        If codiceBarreLetto <> "" Then
            tmrScanner.Enabled = False
            If flagInserimentoCodici = True Then
                ' A code already in the archive is not inserted again; the grid moves to the row
                ' that holds it.
                If CercaCodiceEAN(codiceBarreLetto) = True Then
                    MsgBox("Il codice letto è già presente in archivio!")
                    ArticoliEspBindingSource.MoveFirst()
                    For irow = 0 To ModelloSelezionato.maxArticoliEsp - 1
                        If cfgArt.ArticoliEsp(irow).Codice = codiceBarreLetto Then
                            Exit For
                        End If
                        ArticoliEspBindingSource.MoveNext()
                    Next
                Else
                    ' The search for a free slot starts from the current row, not from the first
                    ' one. It stops on the first row with an empty code in column 3, or on the
                    ' last slot.
                    If scan.InsPosition = inserimento.INSERISCI_PRIMO_LIBERO Then
                        Do While ArticoliEspBindingSource.Position <= ModelloSelezionato.maxArticoliEsp
                            If dgArticoli.Item(3, ArticoliEspBindingSource.Position).Value = "" Then
                                Exit Do
                            End If
                            If ArticoliEspBindingSource.Position = ModelloSelezionato.maxArticoliEsp - 1 Then
                                Exit Do
                            End If
                            ArticoliEspBindingSource.MoveNext()
                        Loop
                    End If
                    appo = ArticoliEspBindingSource.Position

                    ' The scanned code overwrites whatever the chosen slot held, and the other
                    ' fields are reset to blank defaults.
                    cfgArt.ArticoliEsp(appo).Codice = codiceBarreLetto
                    cfgArt.ArticoliEsp(appo).Abilitato = False
                    cfgArt.ArticoliEsp(appo).Modificato = True
                    cfgArt.ArticoliEsp(appo).Descrizione = ""
                    cfgArt.ArticoliEsp(appo).Prezzo = 0
                    cfgArt.ArticoliEsp(appo).Reparto = 1
                    dgArticoli.Refresh()
                    If scan.AfterPosition = posizione.SPOSTA_SUCCESSIVO Then
                        ArticoliEspBindingSource.MoveNext()
                    End If
                    ' The current row now has a code, so this search moves at least to the next
                    ' free slot, or stays on the last slot.
                    If scan.AfterPosition = posizione.SPOSTA_PRIMO_LIBERO Then
                        Do While ArticoliEspBindingSource.Position <= ModelloSelezionato.maxArticoliEsp
                            If dgArticoli.Item(3, ArticoliEspBindingSource.Position).Value = "" Then
                                Exit Do
                            End If
                            If ArticoliEspBindingSource.Position = ModelloSelezionato.maxArticoliEsp - 1 Then
                                Exit Do
                            End If
                            ArticoliEspBindingSource.MoveNext()
                        Loop
                    End If
                End If
            Else
                ' In edit mode the grid walks from the first row to the matching code. If no row
                ' matches, it ends on the last row, because MoveNext does not go past the end.
                ArticoliEspBindingSource.MoveFirst()
                For irow = 0 To ModelloSelezionato.maxArticoliEsp - 1
                    If ArticoliEspBindingSource.List.Item(ArticoliEspBindingSource.Position).Codice = codiceBarreLetto Then
                        Exit For
                    End If
                    ArticoliEspBindingSource.MoveNext()
                Next
            End If

            ' Clearing the code and restarting the timer readies the form for the next scan.
            codiceBarreLetto = ""
            tmrScanner.Enabled = True

        End If

    End Sub

#End Region

    Private Sub tsbImportaDB_Click(sender As Object, e As EventArgs) Handles tsbImportaDB.Click
        Dim risposta, i, iartpro
        Dim prezzo, codiceEan As String
        Dim posVirgola, lunghPrezzo

        ' The import needs db.mdb, which was loaded into the ARTPRO and INCROCI grids when the
        ' form opened.
        fileDbExt = cartellaLavoro & "\db.mdb"
        If System.IO.File.Exists(fileDbExt) = False Then
            MsgBox("File Db.mdb inesistente!", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information)
            Exit Sub
        End If

        risposta = MsgBox("Importa tutti gli articoli contenuti nel file DB.mdb!", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information)
        If risposta = vbOK Then
            lblRecordTX.Visible = True
            cmdInterrompi.Visible = True
            lblRecordTX.Text = ""
            ' The current archive is replaced by a blank one before importing, so slots not in the
            ' database stay empty.
            NuovoToolStripButton_Click_1(sender, e)
            ProgressBar1.Maximum = dgArtPro.RowCount
            ' Rows 0 to RowCount-2 of dgArtPro are read. Row n of dgIncroci is paired with row n
            ' of dgArtPro by position.
            For iartpro = 1 To dgArtPro.RowCount - 1
                ProgressBar1.Value = iartpro - 1
                i = dgArtPro.Item(0, iartpro - 1).Value

                Try

                    ' The INCROCIO value in column 0 is used directly as the list index, and the
                    ' slot number is one more.
                    cfgArt.ArticoliEsp(i).Indice = CShort(i + 1)
                    cfgArt.ArticoliEsp(i).Reparto = CShort(dgArtPro.Item(1, iartpro - 1).Value)
                    cfgArt.ArticoliEsp(i).Descrizione = CStr(dgArtPro.Item(2, iartpro - 1).Value)

                    prezzo = CStr(dgArtPro.Item(3, iartpro - 1).Value)
                    posVirgola = prezzo.LastIndexOf(",")
                    lunghPrezzo = prezzo.Length

                    ' A price with a single decimal digit gets a trailing zero. "1,5" has its
                    ' comma at 1 and length 3, and 3-1=2 is less than 3, so it becomes "1,50".
                    ' "1,50" and "12" are kept as they are.
                    If posVirgola >= 0 AndAlso (lunghPrezzo - posVirgola) < 3 Then
                        cfgArt.ArticoliEsp(i).Prezzo = prezzo & "0"
                    Else
                        cfgArt.ArticoliEsp(i).Prezzo = prezzo
                    End If


                    cfgArt.ArticoliEsp(i).Modificato = True
                    cfgArt.ArticoliEsp(i).Abilitato = True

                    ' The code goes into the slot named by INCROCI column 1, which can differ from
                    ' the slot filled above.
                    i = dgIncroci.Item(1, iartpro - 1).Value

                    codiceEan = dgIncroci.Item(0, iartpro - 1).Value.ToString

                    ' A 12-digit code starting with "2" gets a trailing "0". For example,
                    ' "212345678901" becomes "2123456789010". Longer codes are cut to 13
                    ' characters.
                    If codiceEan.Length = 12 And codiceEan.Substring(0, 1) = "2" Then
                        codiceEan = codiceEan + "0"
                    End If
                    If codiceEan.Length > 13 Then
                        codiceEan = codiceEan.Substring(0, 13)
                    End If
                    cfgArt.ArticoliEsp(i).Codice = codiceEan

                Catch
                End Try

                lblRecordTX.Text = "Record N. :   " & iartpro.ToString
                Application.DoEvents()
            Next

            ProgressBar1.Value = 0
            dgArticoli.Refresh()
            Serial(fileArticoli, cfgArt)
            cmdInterrompi.Visible = False

            ' Scrolls the grid to the row whose index is the first imported INCROCIO value.
            dgArticoli.FirstDisplayedCell = dgArticoli.Item(0, dgArtPro.Item(0, 0).Value)
        End If
    End Sub

#Region "CheckBox"

    Private Sub chkScannerAbilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkScannerAbilitato.CheckedChanged
        lblStatoInserimento.Text = ""
        ' The timer starts only after the port opens. If Open fails, polling stays off and the
        ' label shows the scanner as inactive.
        If chkScannerAbilitato.Checked = True Then
            Try
                scan.Open()
                tmrScanner.Enabled = True
                lblStatoScanner.Text = "SCANNER Attivo sulla porta: " & scan.PortaSeriale
                If flagInserimentoCodici = True Then
                    lblStatoInserimento.Text = "Modalità: Inserimento"
                Else
                    lblStatoInserimento.Text = "Modalità: Modifica"
                End If
            Catch
                lblStatoScanner.Text = "SCANNER non attivo"
            End Try
        Else
            Try
                scan.Close()
                tmrScanner.Enabled = False
                lblStatoScanner.Text = "SCANNER non attivo"
            Catch
            End Try
        End If
        ' The checkbox state is saved even when opening the port failed.
        serialP.ScannerAbilitato = chkScannerAbilitato.Checked
    End Sub

#End Region

    ''' <summary>
    ''' Linear search over all slots, comparing each stored code with the one given.
    ''' </summary>
    Private Function CercaCodiceEAN(ByVal CodiceEAN As String) As Boolean
        Dim appo As Integer
        For appo = 0 To ModelloSelezionato.maxArticoliEsp - 1
            If cfgArt.ArticoliEsp(appo).Codice = CodiceEAN Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub dgArticoli_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticoli.CellContentClick

    End Sub
End Class
