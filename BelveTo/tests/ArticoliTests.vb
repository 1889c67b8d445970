Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' Extended items (frmArticoliEsp), the barcode scanner and the sale (frmVendita), against the
' register and scanner stand-ins.
Public Class ArticoliTests

    ''' <summary>
    ''' The register's records: each PL item (description padded to 16, department, price in
    ''' hundredths, code padded to 13, enabled S) is followed by its PT; as the movements test reads
    ''' them, "PT;1;300;2000" gives LATTE total 300 and quantity 2, while PANE's PT is all zeros.
    ''' </summary>
    Private Shared ReadOnly Venduti() As String = {
        "PL;1;LATTE           ;2;150;800123       ;S;", "PT;1;300;2000",
        "PL;2;PANE            ;1;90;800456       ;S;", "PT;2;0;0"}

    ' The Articoli button's archive, emptied with its Nuovo button.
    Private Shared Function ApriArchivio() As frmArticoliEsp
        Esegui(Sub()
                   Forms.frmMain.tsbArticoliEsp.PerformClick()
                   ' Nuovo empties the archive, so each test starts from the same blank grid
                   ' whatever an earlier test or file left.
                   Forms.frmArticoliEsp.NuovoToolStripButton.PerformClick()
               End Sub)
        Return Leggi(Function() Forms.frmArticoliEsp)
    End Function

    ' Types the text in a cell of the grid and goes down to the next row, as Enter does.
    Private Shared Sub Scrivi(ByVal dg As DataGridView, ByVal riga As Integer, ByVal colonna As Integer, ByVal testo As String)
        dg.CurrentCell = dg(colonna, riga)
        dg.BeginEdit(True)
        dg.EditingControl.Text = testo
        dg.EndEdit()
        dg.CurrentCell = dg(colonna, riga + 1)
    End Sub

    ' Two items typed in the grid: an enabled one with a second price, and one in double height.
    Private Shared Sub ScriviDueArticoli(ByVal dg As DataGridView)
        ' The grid columns as the asserts show them: 2 description, 3 code, 4 department, 5 price,
        ' 8 second price, 1 enabled, 9 double height; "latte" is stored as "LATTE" and "1,50" as
        ' 150.
        Scrivi(dg, 0, 2, "latte")
        Scrivi(dg, 0, 3, "800123")
        Scrivi(dg, 0, 4, "2")
        Scrivi(dg, 0, 5, "1,50")
        Scrivi(dg, 0, 8, "2,00")
        ' The check box cells are set through Value rather than typed.
        dg(1, 0).Value = True
        Scrivi(dg, 1, 2, "pane")
        Scrivi(dg, 1, 3, "800456")
        Scrivi(dg, 1, 5, "0,90")
        ' PANE gets no department, so it keeps 1, and no second price.
        dg(9, 1).Value = True
    End Sub

    ' An item of the archive as the send reads it: prices and total without the comma.
    Private Shared Function Campi(ByVal a As ArticoliEsp) As String
        Return String.Join("|", a.Descrizione, a.Codice, a.Reparto, PulisciCampo(a.Prezzo), a.Abilitato,
                           PulisciCampo(a.Prezzo2), a.DoppiaAltezza, PulisciCampo(a.Totale), a.Quantita)
    End Function

    ' The scanner's settings as frmConfiguraScanner saves them: the stand-in's port, a code read
    ' goes to the first free slot.
    Private Shared Sub ImpostaScanner(ByVal pistola As Pistola)
        File.WriteAllText(Path.Combine(Cartella, "scanner.xml"),
                          "<Scanner><PortaSeriale>" & pistola.Porta & "</PortaSeriale><BaudRate>9600</BaudRate>" &
                          "<AfterPosition>0</AfterPosition><InsPosition>1</InsPosition></Scanner>")
    End Sub

    ' Whether BelveTo's port to the register is still open: a session ended with CL closes it.
    Private Shared Function LinkAperto() As Boolean
        ' com's port is private to comSeriale, so it is read through reflection from the shared
        ' com instance.
        Dim porta = GetType(comSeriale).GetField("_serialPort", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return CType(porta.GetValue(com), IO.Ports.SerialPort).IsOpen
    End Function

    ''' <summary>
    ''' Scanner reads arrive asynchronously, so the condition is polled up to 100 times, 100 ms
    ''' apart, and a final assert gives the failure message.
    ''' </summary>
    Private Shared Sub Aspetta(ByVal condizione As Func(Of Boolean))
        For i = 1 To 100
            If Leggi(condizione) Then Return
            Thread.Sleep(100)
        Next
        Assert.True(Leggi(condizione), "not reached in 10 s")
    End Sub

    <Fact>
    Public Sub TrasmessiTornanoTuttiConRiceviTutto()
        ' Model 7's PL records carry two more fields than model 4's: second price and double
        ' height.
        AvvioTests.ScegliModello(7)
        Using r As New Registro({}), p As New Pistola
            ImpostaScanner(p)
            Dim f = ApriArchivio()
            Esegui(Sub()
                       ScriviDueArticoli(f.dgArticoli)
                       f.chkScannerAbilitato.Checked = True
                   End Sub)
            ' The scanned code is not in the archive, so it fills slot 2, the first free one after
            ' the two typed items.
            p.Leggi("8001234567890")
            Aspetta(Function() cfgArt.ArticoliEsp(2).Codice = "8001234567890")
            Esegui(Sub() f.cmdTrasmetti.PerformClick())
            ' Traced for PANE: department 1, price 90, enabled N, empty second price, double
            ' height S; the scanned item has 16 blank characters of description, department 1 and
            ' no price.
            Assert.Equal({"PL;1;LATTE           ;2;150;800123       ;S;200;N;", "PL;2;PANE            ;1;90;800456       ;N;;S;",
                          "PL;3;                ;1;;8001234567890;N;;N;"}, r.Righe())

            Esegui(Sub()
                       f.NuovoToolStripButton.PerformClick()
                       f.chkRxTutto.Checked = True
                       ' After Nuovo the archive is empty, so everything asserted below comes back
                       ' from the register.
                       f.cmdRicevi.PerformClick()
                       ' A receive brings no sales figures here: Totale is empty and Quantita 0 on
                       ' each item.
                       Assert.Equal("LATTE           |800123       |2|150|True|200|False||0", Campi(cfgArt.ArticoliEsp(0)))
                       Assert.Equal("PANE            |800456       |1|90|False||True||0", Campi(cfgArt.ArticoliEsp(1)))
                       Assert.Equal("                |8001234567890|1||False||False||0", Campi(cfgArt.ArticoliEsp(2)))
                       f.chkScannerAbilitato.Checked = False
                       f.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SoloModificatiTrasmetteLaRigaCambiata()
        ' Model 4 sends PL records without the second price and double height fields.
        AvvioTests.ScegliModello(4)
        Using r As New Registro({}, "SM0012345678")
            Dim f = ApriArchivio()
            Esegui(Sub()
                       ScriviDueArticoli(f.dgArticoli)
                       f.cmdTrasmetti.PerformClick()
                       ' Only PANE's price changes, from 0,90 to 1,00.
                       Scrivi(f.dgArticoli, 1, 5, "1,00")
                       f.chkModificati.Checked = True
                       f.cmdTrasmetti.PerformClick()
                       ' With Modificati checked, the second send counts one record, the changed
                       ' row.
                       Assert.Equal("Record N. :   1", f.lblRecordTX.Text)
                       f.Close()
                   End Sub)
            ' The register shows PANE once, with 100 in place of 90: the second send did not add a
            ' third line.
            Assert.Equal({"PL;1;LATTE           ;2;150;800123       ;S;", "PL;2;PANE            ;1;100;800456       ;N;"}, r.Righe())
        End Using
    End Sub

    <Fact>
    Public Sub RiceviConfigurazioneEVendutiConESenzaAzzeramento()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Venduti)
            Dim f = ApriArchivio()
            Esegui(Sub()
                       ' A configuration receive reads the PL records only, so Totale stays empty
                       ' and Quantita 0.
                       f.chkRxConfig.Checked = True
                       f.cmdRicevi.PerformClick()
                       ' The receive ends its session and the port is closed.
                       Assert.False(LinkAperto())
                       Assert.Equal("LATTE           |800123       |2|150|True||False||0", Campi(cfgArt.ArticoliEsp(0)))
                       ' The movements receive adds the PT figures: LATTE's total 300 and quantity
                       ' 2.
                       f.chkRxMovimentati.Checked = True
                       f.cmdRicevi.PerformClick()
                       Assert.Equal("Record N. :   1", f.lblRecordTX.Text)
                       Assert.Equal("LATTE           |800123       |2|150|True||False|300|2", Campi(cfgArt.ArticoliEsp(0)))
                   End Sub)
            ' Neither receive changes what the register holds.
            Assert.Equal(Venduti, r.Righe())
            Esegui(Sub()
                       f.NuovoToolStripButton.PerformClick()
                       ' Azzera still reads the figures, 300 and 2, but the register's PT records
                       ' are then set to zero, as asserted after the form closes.
                       f.chkAzzera.Checked = True
                       f.cmdRicevi.PerformClick()
                       Assert.Equal("300|2", PulisciCampo(cfgArt.ArticoliEsp(0).Totale) & "|" & cfgArt.ArticoliEsp(0).Quantita)
                       f.Close()
                   End Sub)
            Assert.Equal({Venduti(0), "PT;1;0;0", Venduti(2), "PT;2;0;0"}, r.Righe())
        End Using
    End Sub

    ' A department that the model does not have is answered with the code's message and set back
    ' to 1, and the grid goes on taking what is typed.
    <Fact>
    Public Sub UnRepartoFuoriLimiteTornaAUno()
        AvvioTests.ScegliModello(7)
        Dim f = ApriArchivio()
        ' The edit raises a message box, so it is started with Avvia and the box is answered by
        ' Rispondi before Attendi waits for the edit to end.
        Dim modifica = Avvia(Sub() Scrivi(f.dgArticoli, 0, 4, "99"))
        Assert.Equal("Il Reparto di riferimento associabile deve essere un valore compreso tra 1 e 40.", Rispondi())
        Attendi(modifica)
        Esegui(Sub()
                   Scrivi(f.dgArticoli, 0, 2, "latte")
                   ' The department is back to 1 and the later description edit still reaches
                   ' cfgArt.
                   Assert.Equal(1S, cfgArt.ArticoliEsp(0).Reparto)
                   Assert.Equal("LATTE", cfgArt.ArticoliEsp(0).Descrizione)
                   f.Close()
               End Sub)
    End Sub

    ' Elimina clears the slots of the rows selected, whichever of them is the current one.
    <Fact>
    Public Sub EliminaSvuotaLeRigheSelezionate()
        AvvioTests.ScegliModello(7)
        Dim f = ApriArchivio()
        Esegui(Sub()
                   ScriviDueArticoli(f.dgArticoli)
                   ' The current cell is on row 0, yet both selected rows are cleared.
                   f.dgArticoli.CurrentCell = f.dgArticoli(2, 0)
                   f.dgArticoli.Rows(0).Selected = True
                   f.dgArticoli.Rows(1).Selected = True
               End Sub)
        Dim elimina = Avvia(Sub() f.tsbElimina.PerformClick())
        ' The confirmation is answered OK; with any other answer nothing would be deleted.
        Assert.Equal("Sicuro di voler eliminare l'Articolo selezionato?", Rispondi(DialogResult.OK))
        Attendi(elimina)
        Esegui(Sub()
                   Assert.Equal({"", ""}, {cfgArt.ArticoliEsp(0).Descrizione, cfgArt.ArticoliEsp(1).Descrizione})
                   f.Close()
               End Sub)
    End Sub

    ' An archive that cannot be read gives its message and leaves an empty archive of the model's
    ' slots.
    <Fact>
    Public Sub UnArchivioIlleggibileLasciaUnArchivioVuoto()
        AvvioTests.ScegliModello(7)
        ' An unclosed root element, so the archive file cannot be deserialized.
        File.WriteAllText(cartellaLavoro & "\Articoli.xml", "<ConfigurazioneArticoli>")
        Try
            Dim apri = Avvia(Sub() Forms.frmMain.tsbArticoliEsp.PerformClick())
            Assert.Equal("Il file XML selezionato non contiene una configurazione ECR corretta!", Rispondi())
            Attendi(apri)
        Finally
            ' The file is deleted in Finally so later tests that open the default archive do not
            ' read it.
            File.Delete(cartellaLavoro & "\Articoli.xml")
        End Try
        Esegui(Sub()
                   ' After the error the archive still has the model's full number of slots.
                   Assert.Equal(ModelloSelezionato.maxArticoliEsp, cfgArt.ArticoliEsp.Count)
                   Forms.frmArticoliEsp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminaTuttiCancellaGliArticoliNellaCassa()
        AvvioTests.ScegliModello(7)
        ' The register holds an HE record besides the items and their PT records.
        Using r As New Registro({"HE;1;N;BAR SPORT               ;"}.Concat(Venduti).ToArray)
            Dim f = ApriArchivio()
            Dim elimina = Avvia(Sub() f.tsbEliminaTuttiArticoli.PerformClick())
            Assert.Equal("Sicuro di voler cancellare tutti gli Articoli nella cassa?", Rispondi(DialogResult.OK))
            ' Two message boxes come in order: the confirmation, answered OK, then the result.
            Assert.Equal("Tutti gli Articoli sulla cassa sono stati cancellati!", Rispondi())
            Attendi(elimina)
            Esegui(Sub() f.Close())
            ' Only the HE record is left: every PL and PT record is gone.
            Assert.Equal({"HE;1;N;BAR SPORT               ;"}, r.Righe())
        End Using
    End Sub

    <Fact>
    Public Sub IlCodiceLettoVaAlPrimoPostoLiberoEInModificaNeSelezionaLaRiga()
        AvvioTests.ScegliModello(7)
        Using p As New Pistola
            ImpostaScanner(p)
            Dim f = ApriArchivio()
            Esegui(Sub()
                       ScriviDueArticoli(f.dgArticoli)
                       f.dgArticoli.CurrentCell = f.dgArticoli(2, 0)
                       f.chkScannerAbilitato.Checked = True
                       Assert.Equal("SCANNER Attivo sulla porta: " & p.Porta, f.lblStatoScanner.Text)
                   End Sub)
            p.Leggi("8001234567890")
            ' The code goes to slot 2, the first free one.
            Aspetta(Function() cfgArt.ArticoliEsp(2).Codice = "8001234567890")
            Esegui(Sub()
                       Assert.True(cfgArt.ArticoliEsp(2).Modificato)
                       ' The binding position is then 3, one past the slot just filled.
                       Assert.Equal(3, f.ArticoliEspBindingSource.Position)
                       f.ToolStripButton3.PerformClick()
                   End Sub)
            ' 800456 is already in slot 1: the read selects that row and adds no second copy.
            p.Leggi("800456")
            Aspetta(Function() f.ArticoliEspBindingSource.Position = 1)
            Esegui(Sub()
                       Assert.Equal(1, cfgArt.ArticoliEsp.Where(Function(a) a.Codice = "800456").Count)
                       f.chkScannerAbilitato.Checked = False
                       f.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub UnCodiceGiaInArchivioDaIlSuoMessaggio()
        AvvioTests.ScegliModello(7)
        Using p As New Pistola
            ImpostaScanner(p)
            Dim f = ApriArchivio()
            Esegui(Sub()
                       ScriviDueArticoli(f.dgArticoli)
                       f.chkScannerAbilitato.Checked = True
                   End Sub)
            p.Leggi("800123")
            ' The message box comes before the position moves, so Rispondi is called before
            ' Aspetta.
            Assert.Equal("Il codice letto è già presente in archivio!", Rispondi())
            ' The existing code's row, 0, is selected instead of a new slot being filled.
            Aspetta(Function() f.ArticoliEspBindingSource.Position = 0)
            Esegui(Sub()
                       Assert.Equal(1, cfgArt.ArticoliEsp.Where(Function(a) a.Codice = "800123").Count)
                       f.chkScannerAbilitato.Checked = False
                       f.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub LaConfigurazioneDelloScannerTornaEIlTestMostraIlCodiceLetto()
        AvvioTests.ScegliModello(7)
        Using p As New Pistola
            Esegui(Sub()
                       Forms.frmMain.mnuConfiguraScanner.PerformClick()
                       Dim c = Forms.frmConfiguraScanner
                       c.cmbCOMPorts.Text = p.Porta
                       ' Settings other than the defaults, so that reopening the window shows they
                       ' were saved and read back.
                       c.cmbBaudRate.Text = "19200"
                       c.rbLeggiPrimoLibero.Checked = True
                       c.rbSpostaPrimoLibero.Checked = True
                       c.cmdSalva.PerformClick()
                       c.Button2.PerformClick()
                   End Sub)
            Assert.Contains("<PortaSeriale>" & p.Porta & "</PortaSeriale>", File.ReadAllText(Path.Combine(Cartella, "scanner.xml")))
            Dim f = Leggi(Function()
                              Forms.frmMain.mnuConfiguraScanner.PerformClick()
                              Return Forms.frmConfiguraScanner
                          End Function)
            Esegui(Sub()
                       Assert.Equal(p.Porta, f.cmbCOMPorts.Text)
                       Assert.Equal("19200", f.cmbBaudRate.Text)
                       Assert.True(f.rbLeggiPrimoLibero.Checked)
                       Assert.True(f.rbSpostaPrimoLibero.Checked)
                       f.cmdTest.PerformClick()
                   End Sub)
            ' With cmdTest pressed, the code read is shown in txtCodiceBarre.
            p.Leggi("8001234567890")
            Aspetta(Function() f.txtCodiceBarre.Visible AndAlso f.txtCodiceBarre.Text = "8001234567890")
            ' Closed with the close box, the window no longer reads the scanner.
            Esegui(Sub() f.Close())
            p.Leggi("800123")
            ' The pause gives a read time to arrive, so the empty value below means none was
            ' taken.
            Thread.Sleep(1000)
            Assert.Equal("", Leggi(Function() codiceBarreLetto))
        End Using
    End Sub

    <Fact>
    Public Sub UnaVenditaDiDueArticoliArrivaAllaCassaInEntrambiIProtocolli()
        AvvioTests.ScegliModello(7)
        Using r As New Registro({}), p As New Pistola
            ImpostaScanner(p)
            Dim a = ApriArchivio()
            Esegui(Sub()
                       ScriviDueArticoli(a.dgArticoli)
                       ' The archive stays in cfgArt after its window closes, and frmVendita uses
                       ' it as it is.
                       a.Close()
                       Forms.frmMain.AbilitaScannerToolStripMenuItem.PerformClick()
                   End Sub)
            Dim f = Leggi(Function()
                              Forms.frmMain.VenditaToolStripMenuItem.PerformClick()
                              Return Forms.frmVendita
                          End Function)
            ' Two pieces of one item typed, one of the other scanned.
            Dim vendi = Sub()
                            Esegui(Sub()
                                       f.txtCodice.Text = "800123"
                                       f.txtPezzi.Text = "2"
                                       f.cmdAggiungi.PerformClick()
                                   End Sub)
                            p.Leggi("800456")
                            Aspetta(Function() f.dgScontrino.Rows.Count = 2)
                            Esegui(Sub()
                                       ' 2 × 1,50 = 3,00 for LATTE plus 0,90 for PANE gives 3,90.
                                       Assert.Equal("Totale: 3,90", f.lblTotale.Text)
                                       f.cmdVendi.PerformClick()
                                       Assert.Equal("Vendita trasmessa", f.lblStato.Text)
                                   End Sub)
                        End Sub
            vendi()
            ' XON/XOFF: code and description trimmed, prices without the comma (150 unit, 300 for
            ' two pieces), then FD.
            Assert.Equal({"VE;800123;LATTE;2;150;300;", "VE;800456;PANE;1;90;90;", "FD"}, r.Righe())
            ' Switches to keyboard simulation for the same sale.
            Esegui(Sub() Forms.frmMain.ProtSimT.PerformClick())
            vendi()
            ' Skip(3) drops the first sale's records; only LATTE has a PER since PANE's pieces are
            ' 1, and [1-TEN] closes the sale.
            Assert.Equal({"2PER", "800123PLU", "800456PLU", "[1-TEN]"}, r.Righe().Skip(3))
            Esegui(Sub()
                       ' The protocol is set back to XON/XOFF and the scanner item clicked again,
                       ' as they were when the test began.
                       Forms.frmMain.ProtXonXoff.PerformClick()
                       Forms.frmMain.AbilitaScannerToolStripMenuItem.PerformClick()
                       f.Close()
                   End Sub)
        End Using
    End Sub
End Class
