Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' A sale: each code typed or scanned is looked up in the item archive (Articoli.xml) and added
''' to Scontrino as an ArticoloVendita line; Vendi sends the lines to the register under the
''' protocol chosen in the Configurazione menu.
''' </summary>
Public Class frmVendita

    Private Sub frmVendita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As XmlTextReader
        Dim serializer As XmlSerializer

        ' The archive open in frmArticoliEsp, or else the default file it opens.
        If cfgArt Is Nothing Then
            fileArticoli = cartellaLavoro & "\Articoli.xml"
            cfgArt = New ConfigurazioneArticoli
            If System.IO.File.Exists(fileArticoli) Then
                reader = New XmlTextReader(fileArticoli)
                reader.XmlResolver = Nothing
                Try
                    serializer = New XmlSerializer(cfgArt.GetType)
                    cfgArt = CType(serializer.Deserialize(reader), ConfigurazioneArticoli)
                Catch
                    MsgBox("Il file XML selezionato non contiene una configurazione ECR corretta!", MsgBoxStyle.Exclamation, "Attenzione!")
                End Try
                reader.Close()
            End If
        End If

        lblStatoScanner.Text = "SCANNER non attivo"
        If serialP.ScannerAbilitato Then
            ' Scanner settings as frmArticoliEsp reads them.
            Try
                reader = New XmlTextReader("scanner.xml")
                reader.XmlResolver = Nothing
                serializer = New XmlSerializer(scan.GetType)
                scan = CType(serializer.Deserialize(reader), Scanner)
                reader.Close()
            Catch
            End Try
            If scan.Open() = 0 Then
                codiceBarreLetto = ""
                tmrScanner.Enabled = True
                lblStatoScanner.Text = "SCANNER Attivo sulla porta: " & scan.PortaSeriale
            End If
        End If

        lblStato.Text = ""
        MostraScontrino()
    End Sub

    Private Sub frmVendita_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If tmrScanner.Enabled Then
            tmrScanner.Enabled = False
            scan.Close()
        End If
    End Sub

    Private Sub cmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiungi.Click
        AggiungiArticolo(txtCodice.Text)
    End Sub

    Private Sub tmrScanner_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScanner.Tick
        Dim codice As String
        If codiceBarreLetto <> "" Then
            ' Off while the code is handled, since a MsgBox would let it tick again.
            tmrScanner.Enabled = False
            codice = codiceBarreLetto
            codiceBarreLetto = ""
            AggiungiArticolo(codice)
            tmrScanner.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the archive item with this code to the first free line of Scontrino, with the pieces
    ''' in txtPezzi. Prices are shown as the archive shows them ("1,50").
    ''' </summary>
    Private Sub AggiungiArticolo(ByVal codice As String)
        Dim i As Integer
        Dim pezzi As Integer
        Dim articolo As ArticoliEsp = Nothing

        codice = Trim(codice)
        If codice = "" Then Exit Sub

        For Each a As ArticoliEsp In cfgArt.ArticoliEsp
            If a IsNot Nothing AndAlso Trim(a.Codice) = codice Then
                articolo = a
                Exit For
            End If
        Next
        If articolo Is Nothing Then
            MsgBox("Il codice " & codice & " non è presente in archivio!", MsgBoxStyle.Information, "Attenzione!")
            Exit Sub
        End If

        For i = 0 To Scontrino.Length - 1
            If Scontrino(i) Is Nothing Then Exit For
        Next
        If i = Scontrino.Length Then
            MsgBox("Scontrino pieno!", MsgBoxStyle.Information, "Attenzione!")
            Exit Sub
        End If

        pezzi = Val(txtPezzi.Text)
        If pezzi < 1 Then pezzi = 1

        Scontrino(i) = New ArticoloVendita
        Scontrino(i).Codice = codice
        Scontrino(i).Descrizione = Trim(articolo.Descrizione)
        Scontrino(i).Pezzi = pezzi.ToString
        Scontrino(i).PrezzoUnitario = FormattaImporto(Val(PulisciCampo(articolo.Prezzo)).ToString)
        Scontrino(i).Prezzo = FormattaImporto((Val(PulisciCampo(articolo.Prezzo)) * pezzi).ToString)

        txtCodice.Text = ""
        txtPezzi.Text = "1"
        lblStato.Text = ""
        MostraScontrino()
    End Sub

    Private Sub MostraScontrino()
        Dim totale As Double = 0
        dgScontrino.Rows.Clear()
        For Each riga As ArticoloVendita In Scontrino
            If riga Is Nothing Then Exit For
            dgScontrino.Rows.Add(riga.Codice, riga.Descrizione, riga.Pezzi, riga.PrezzoUnitario, riga.Prezzo)
            totale = totale + Val(PulisciCampo(riga.Prezzo))
        Next
        lblTotale.Text = "Totale: " & FormattaImporto(totale.ToString)
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Array.Clear(Scontrino, 0, Scontrino.Length)
        lblStato.Text = ""
        MostraScontrino()
    End Sub

    ''' <summary>
    ''' Sends the sale, one frame each, under serialP.Protocollo:
    ''' PROT_XON_XOFF: "VE;code;description;pieces;unit price;price;" a line (prices in
    ''' hundredths, as PL sends them), then "FD".
    ''' PROT_SIMULAZIONE_TASTIERA: the keys a cashier presses, written as keyboard keys
    ''' (tipoTastiECR): "pieces PER" when more than one, "code PLU" a line, then "[1-TEN]".
    ''' </summary>
    Private Sub cmdVendi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVendi.Click
        Dim risultato As Boolean = True

        If Scontrino(0) Is Nothing Then
            MsgBox("Nessun articolo nello scontrino!", MsgBoxStyle.Information, "Attenzione!")
            Exit Sub
        End If

        lblStato.Text = ""
        Try
            If com.InizioLD(0) = False Then Exit Sub
        Catch ex As Exception
            ' A port name or speed that the serial port refuses.
            MsgBox("Collegamento non riuscito sulla porta " & portaSeriale & ": " & ex.Message, MsgBoxStyle.Information, "Attenzione!")
            Exit Sub
        End Try

        For Each riga As ArticoloVendita In Scontrino
            If riga Is Nothing Or risultato = False Then Exit For
            If serialP.Protocollo = PROT_SIMULAZIONE_TASTIERA Then
                If riga.Pezzi <> "1" Then risultato = InviaVendita(riga.Pezzi & "PER")
                If risultato Then risultato = InviaVendita(riga.Codice & "PLU")
            Else
                risultato = InviaVendita(TxCmd("VE") & riga.Codice & ";" & riga.Descrizione & ";" & riga.Pezzi & ";" _
                                         & PulisciCampo(riga.PrezzoUnitario) & ";" & PulisciCampo(riga.Prezzo) & ";")
            End If
        Next

        If risultato Then
            If serialP.Protocollo = PROT_SIMULAZIONE_TASTIERA Then
                risultato = InviaVendita("[1-TEN]")
            Else
                risultato = InviaVendita(RX_FINE_DATI)
            End If
        End If
        com.FineLD()

        If risultato Then
            Array.Clear(Scontrino, 0, Scontrino.Length)
            MostraScontrino()
            lblStato.Text = "Vendita trasmessa"
        Else
            lblStato.Text = "Vendita non trasmessa"
        End If
    End Sub

    Private Function InviaVendita(ByVal testo As String) As Boolean
        ' Ritardo tx: a pause before each frame, for a register that needs time between them.
        If serialP.RitardoTx Then System.Threading.Thread.Sleep(200)
        Return com.Trasmetti(testo)
    End Function

End Class
