Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Xunit
Imports BelveTo.My.MyProject

' The Modifica menu's editors, opened from frmMain as the program opens them: what a user edits
' and saves reaches Configurazione.xml and, through Trasmissione > Trasferimento, the register.
Public Class EditoriTests
    Implements IDisposable

    ' The editors that a test leaves open, even one that failed, are closed after it.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test in this class. OpenForms is copied with ToList
        ' first, because closing a form changes that collection.
        Esegui(Sub()
                   For Each f In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not TypeOf x Is frmMain).ToList()
                       f.Close()
                   Next
               End Sub)
    End Sub

    ' A cell edited as a user edits it: the cell made current, the text typed, the edit ended.
    Private Shared Sub Scrivi(ByVal dg As DataGridView, ByVal colonna As Integer, ByVal riga As Integer, ByVal testo As String)
        ' BeginEdit acts on the current cell, so that cell is made current first. True selects its
        ' text, so setting EditingControl.Text replaces the whole value.
        dg.CurrentCell = dg(colonna, riga)
        dg.BeginEdit(True)
        dg.EditingControl.Text = testo
        ' EndEdit commits the text through the grid's parsing and validation, so the editors'
        ' checks and formatting run as they would for typed text.
        dg.EndEdit()
    End Sub

    ' A left click in the middle of the cell, as the mouse gives it to the grid.
    Private Shared Sub Clicca(ByVal dg As DataGridView, ByVal colonna As Integer, ByVal riga As Integer)
        ' The rectangle is in grid client coordinates, the same ones the mouse events take. It is
        ' empty when the cell is not on screen.
        Dim r = dg.GetCellDisplayRectangle(colonna, riga, False)
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' The grid's protected On methods are called through reflection, in the order that a real
        ' click raises them.
        For Each evento In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dg, {clic})
        Next
    End Sub

    ' An edit whose check shows a message box: the box's text, once answered.
    Private Shared Function ScriviConAvviso(ByVal dg As DataGridView, ByVal colonna As Integer, ByVal riga As Integer, ByVal testo As String) As String
        ' The edit blocks on its message box, so it is started with Avvia. The assignment to the
        ' function's name becomes the return value, and it is returned only after Attendi.
        Dim modifica = Avvia(Sub() Scrivi(dg, colonna, riga, testo))
        ScriviConAvviso = Rispondi()
        Attendi(modifica)
    End Function

    ' Record n (1-based) of that section of Configurazione.xml.
    Private Shared Function Salvato(ByVal sezione As String, ByVal n As Integer) As XElement
        ' n - 1 converts the 1-based record number to the 0-based position among the section's
        ' elements. The file is read from disk, so only what a save wrote is seen.
        Return XDocument.Load(fileTemporaneo).Root.Element(sezione).Elements()(n - 1)
    End Function

    ' Trasmissione > Trasferimento of those sections, its message boxes answered; the stand-in's
    ' memory after it.
    Private Shared Function Trasferisci(ByVal r As Registro, ByVal sezioni As SerialParam) As String()
        ' serialP is saved here and restored in Finally, so the sections chosen for this transfer
        ' do not stay chosen after the test, even a failed one.
        Dim prima As SerialParam = Leggi(Function() serialP)
        Esegui(Sub() serialP = sezioni)
        Try
            Dim invio = Avvia(Sub() Forms.frmMain.TrasferimentoToolStripMenuItem.PerformClick())
            Assert.Equal("Non è stato selezionato alcun file. Trasferire il file 'Configurazione.xml' ?", Rispondi(DialogResult.Yes))
            Assert.Equal("Fine Trasmissione..... ", Rispondi())
            Attendi(invio)
        Finally
            Esegui(Sub() serialP = prima)
        End Try
        ' The records are read after the transfer has ended, so the list is complete.
        Return r.Righe()
    End Function

#Region " Le modifiche, come le fa un utente "

    ''' <summary>
    ''' The edits go to row 2 of the header: lower-case text, then clicks on columns 1 and 2. The
    ''' saved row is centred and upper-cased with mode N, as
    ''' IntestazioneSalvaLaRigaAbilitataECentrata checks.
    ''' </summary>
    Private Shared Sub ModificaIntestazione()
        Esegui(Sub()
                   Forms.frmMain.IntestazioneToolStripMenuItem1.PerformClick()
                   Dim dg = Forms.frmIntestazione.dgIntestazione
                   Scrivi(dg, 0, 1, "bar sport")
                   Clicca(dg, 1, 1)
                   Clicca(dg, 2, 1)
                   Forms.frmIntestazione.IntestazioneBindingNavigatorSaveItem.PerformClick()
                   Forms.frmIntestazione.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' These edits follow the header's pattern, and the saved mode is D. CheckBox2 is the general
    ''' option saved as OpzioniGenerali record 12 and sent as PZ;12;S;.
    ''' </summary>
    Private Shared Sub ModificaCortesia()
        Esegui(Sub()
                   Forms.frmMain.MessaggioDiCortesiaToolStripMenuItem1.PerformClick()
                   Dim dg = Forms.frmCortesiaN.dgCortesia
                   Scrivi(dg, 0, 1, "grazie")
                   Clicca(dg, 1, 1)
                   Clicca(dg, 3, 1)
                   Forms.frmCortesiaN.CheckBox2.Checked = True
                   Forms.frmCortesiaN.CortesiaBindingNavigatorSaveItem.PerformClick()
                   Forms.frmCortesiaN.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' A price of 150 is saved as 1,50. A limit of 4567 keeps its first digit and zeroes the rest,
    ''' 4000 in hundredths, so it is saved as 40,00 and sent as 4000.
    ''' </summary>
    Private Shared Sub ModificaReparti()
        Esegui(Sub()
                   Forms.frmMain.RepartiToolStripMenuItem1.PerformClick()
                   Dim f = Forms.frmReparti
                   Scrivi(f.dgReparti, f.colDescrizione.Index, 1, "pane")
                   Scrivi(f.dgReparti, f.colPrezzo.Index, 1, "150")
                   Scrivi(f.dgReparti, f.colIva.Index, 1, "2")
                   Scrivi(f.dgReparti, f.colMin.Index, 1, "4567")
                   ' The grid repainted, as a user sees it before the save.
                   f.dgReparti.Refresh()
                   f.tsbSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The value 10000 is read in thousandths of a percent, so it is saved as 10,000 % and sent as
    ''' 10000.
    ''' </summary>
    Private Shared Sub ModificaModificatori()
        Esegui(Sub()
                   Forms.frmMain.ModificatoriToolStripMenuItem1.PerformClick()
                   Dim f = Forms.frmModificatori
                   Scrivi(f.dgModificatori, f.colDescrizione.Index, 1, "sconto")
                   Scrivi(f.dgModificatori, f.colValore.Index, 1, "10000")
                   f.dgModificatori.Refresh()
                   f.tsbSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The maximum keeps only its first digit, like a limit: 123456 becomes 100000 hundredths,
    ''' saved as 1000,00 and sent as 100000.
    ''' </summary>
    Private Shared Sub ModificaPagamenti()
        Esegui(Sub()
                   Forms.frmMain.PagamentiToolStripMenuItem1.PerformClick()
                   Dim f = Forms.frmPagamenti
                   Scrivi(f.dgPagamenti, f.colDescrizione.Index, 1, "bancomat")
                   Scrivi(f.dgPagamenti, f.colMaxImporto.Index, 1, "123456")
                   f.tsbSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Only nudOra1's Text is set. It is saved as 9 in MesPubOre record 1 and sent as
    ''' MS;99;9;0;0;0.
    ''' </summary>
    Private Shared Sub ModificaMesPub()
        Esegui(Sub()
                   Forms.frmMain.MessaggioPubblicitarioToolStripMenuItem1.PerformClick()
                   Dim f = Forms.frmMesPub
                   Scrivi(f.dgMesPub, f.colCodice.Index, 1, "saldi")
                   f.nudOra1.Text = "9"
                   f.tsbSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The rate 1000 is read in hundredths of a percent, so it is saved as 10,00 % and sent back as
    ''' 1000.
    ''' </summary>
    Private Shared Sub ModificaIva()
        Esegui(Sub()
                   Forms.frmMain.IvaToolStripMenuItem.PerformClick()
                   Dim f = Forms.frmIva
                   Scrivi(f.dgIva, f.colDescrizione.Index, 1, "ridotta")
                   Scrivi(f.dgIva, f.colValore.Index, 1, "1000")
                   f.dgIva.Refresh()
                   f.tsbSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Item index 2 of the list is option 3. It is saved as OpzioniGenerali record 3 and sent as
    ''' PZ;3;S;.
    ''' </summary>
    Private Shared Sub ModificaOpzioni()
        Esegui(Sub()
                   Forms.frmMain.OpzioniGeneraliToolStripMenuItem1.PerformClick()
                   Assert.Equal("3 - Stampa Num. Pezzi", Forms.frmOpzioni.lstOpzioni.Items(2))
                   Forms.frmOpzioni.lstOpzioni.SetItemChecked(2, True)
                   Forms.frmOpzioni.cmdSalva.PerformClick()
                   Forms.frmOpzioni.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Here the columns are reached by position. The price 120 is saved as 1,20, and the 13-digit
    ''' code fits the EAN limit exactly.
    ''' </summary>
    Private Shared Sub ModificaArticoli()
        Esegui(Sub()
                   Forms.frmMain.ArticoliToolStripMenuItem1.PerformClick()
                   Dim dg = Forms.frmArticoli.dgArticoli
                   Scrivi(dg, 0, 1, "cornetto")
                   Scrivi(dg, 1, 1, "2")
                   Scrivi(dg, 2, 1, "120")
                   Scrivi(dg, 3, 1, "8001234567890")
                   dg.Refresh()
                   Forms.frmArticoli.ArticoliBindingNavigatorSaveItem.PerformClick()
                   Forms.frmArticoli.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' After the click on column 1 the row is saved as enabled. 12345 has the five digits that a
    ''' code needs.
    ''' </summary>
    Private Shared Sub ModificaAutorizzazioni()
        Esegui(Sub()
                   Forms.frmMain.AutorizzazioniToolStripMenuItem1.PerformClick()
                   Dim dg = Forms.frmAutorizzazioni.AutorizzazioniDataGridView
                   Clicca(dg, 1, 1)
                   Scrivi(dg, 2, 1, "12345")
                   Forms.frmAutorizzazioni.AutorizzazioniBindingNavigatorSaveItem.PerformClick()
                   Forms.frmAutorizzazioni.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' After the click on column 1 the cashier is saved as not enabled and sent with N. The current
    ''' cell is then moved back to column 0 before the save.
    ''' </summary>
    Private Shared Sub ModificaCassieri()
        Esegui(Sub()
                   Forms.frmMain.CassieriToolStripMenuItem.PerformClick()
                   Dim dg = Forms.frmCassieri.dgCassieri
                   Scrivi(dg, 0, 1, "mario")
                   Clicca(dg, 1, 1)
                   dg.CurrentCell = dg(0, 1)
                   Forms.frmCassieri.CassieriBindingNavigatorSaveItem.PerformClick()
                   Forms.frmCassieri.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The limit 4567 is saved as 40,00, like a department limit. The grid upper-cases the tax
    ''' code; the address box does not, and its line is saved padded to 24. The address is
    ''' upper-cased only in the RS record sent.
    ''' </summary>
    Private Shared Sub ModificaClienti()
        Esegui(Sub()
                   Forms.frmMain.ClientiToolStripMenuItem.PerformClick()
                   Dim f = Forms.frmClienti
                   Scrivi(f.dgClienti, 0, 1, "rossi")
                   Scrivi(f.dgClienti, 1, 1, "4567")
                   Scrivi(f.dgClienti, 2, 1, "01234567890")
                   Scrivi(f.dgClienti, 3, 1, "rssmra80a01h501u")
                   f.txtRiga1.Text = "via roma 1"
                   f.ClientiBindingNavigatorSaveItem.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' These values are saved and sent as VR;1;S;1;23;30; and VR;2;2;15.
    ''' </summary>
    Private Shared Sub ModificaVarie()
        Esegui(Sub()
                   Forms.frmMain.VarieToolStripMenuItem.PerformClick()
                   Dim f = Forms.frmVarie
                   f.chkAbilitato.Checked = True
                   ' Numbers typed and left with Tab, as in frmMesPub and frmFattura: the boxes
                   ' show them, their Value has not taken them.
                   f.numModalitaAzz.Text = "1"
                   f.numOre.Text = "23"
                   f.numMinuti.Text = "30"
                   f.numModalitaSpegn.Text = "2"
                   f.numTempo.Text = "15"
                   f.cmdSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Invoice number 15 is saved as 15 but sent as 14 in FR;1;1;14;A;. The letter A is saved as
    ''' its code, AscW("A").
    ''' </summary>
    Private Shared Sub ModificaFattura()
        Esegui(Sub()
                   Forms.frmMain.FatturaToolStripMenuItem.PerformClick()
                   Dim f = Forms.frmFattura
                   f.txtTipoStampante.Text = "1"
                   f.numNumero.Text = "15"
                   f.txtNumAlfa.Text = "A"
                   f.chkFatDoppiaCopia.Checked = True
                   f.numFatIniHeader.Text = "3"
                   f.chkRicStampaIntestazione.Checked = True
                   f.numRicIniItem.Text = "5"
                   f.cmdSalva.PerformClick()
                   f.Close()
               End Sub)
    End Sub

#End Region

#Region " Un editor, una modifica salvata "

    <Fact>
    Public Sub IntestazioneSalvaLaRigaAbilitataECentrata()
        AvvioTests.ScegliModello(7)
        ModificaIntestazione()
        ' Record 2 is the row edited, which is grid row index 1.
        Dim riga = Salvato("Intestazione", 2)
        ' Centred on the SF's 32 characters: (32 - 9) \ 2 spaces before the text.
        Assert.Equal(Space(11) & "BAR SPORT", riga.Element("Descrizione").Value)
        Assert.Equal("N", riga.Element("Modalita").Value)
    End Sub

    <Fact>
    Public Sub CortesiaSalvaLaRigaELaSuaOpzione()
        AvvioTests.ScegliModello(7)
        ModificaCortesia()
        Dim riga = Salvato("Cortesia", 2)
        Assert.Equal("GRAZIE", riga.Element("Messaggio").Value)
        Assert.Equal("D", riga.Element("Modalita").Value)
        ' CheckBox2's option is stored as OpzioniGenerali record 12.
        Assert.Equal("true", Salvato("OpzioniGenerali", 12).Element("Valore").Value)
    End Sub

    ' A ONE prints one courtesy line: its grid has that one row, whose text is saved and sent.
    <Fact>
    Public Sub CortesiaDiUnaRigaHaUnaRigaSalvataEInviata()
        AvvioTests.ScegliModello(3)
        Esegui(Sub()
                   Forms.frmMain.MessaggioDiCortesiaToolStripMenuItem1.PerformClick()
                   ' Model 3 has one courtesy row, so the edit goes to row 0, not row 1 as on
                   ' model 7.
                   Assert.Equal(1, Forms.frmCortesiaN.dgCortesia.Rows.Count)
                   Scrivi(Forms.frmCortesiaN.dgCortesia, 0, 0, "grazie")
                   Forms.frmCortesiaN.CortesiaBindingNavigatorSaveItem.PerformClick()
               End Sub)
        Using r As New Registro({}, "EP0012345678")
            ' The courtesy record is still sent with these sections off. On model 3 its text is
            ' padded to 24, against 32 on model 7.
            Dim righe = Trasferisci(r, New SerialParam With {.txIntestazione = False, .txReparti = False, .txModificatori = False,
                                                              .txPagamenti = False, .txIva = False, .txAutorizzazioni = False, .txOpzioni = False})
            Assert.Contains("TR;" & "GRAZIE".PadRight(24), righe)
        End Using
    End Sub

    <Fact>
    Public Sub RepartiSalvaDescrizionePrezzoIvaELimite()
        AvvioTests.ScegliModello(7)
        ModificaReparti()
        Dim reparto = Salvato("Reparti", 2)
        Assert.Equal("PANE", reparto.Element("Descrizione").Value)
        Assert.Equal("1,50", reparto.Element("Prezzo").Value)
        Assert.Equal("2", reparto.Element("Iva").Value)
        Assert.Equal("40,00", reparto.Element("Min").Value)
    End Sub

    <Fact>
    Public Sub ModificatoriSalvaDescrizioneEValore()
        AvvioTests.ScegliModello(7)
        ModificaModificatori()
        Dim modificatore = Salvato("Modificatori", 2)
        Assert.Equal("SCONTO", modificatore.Element("Descrizione").Value)
        Assert.Equal("10,000 %", modificatore.Element("Valore").Value)
    End Sub

    <Fact>
    Public Sub PagamentiSalvaDescrizioneEImportoMassimo()
        AvvioTests.ScegliModello(7)
        ModificaPagamenti()
        Dim pagamento = Salvato("Pagamenti", 2)
        Assert.Equal("BANCOMAT", pagamento.Element("Descrizione").Value)
        Assert.Equal("1000,00", pagamento.Element("MaxImporto").Value)
    End Sub

    <Fact>
    Public Sub MessaggioPubblicitarioSalvaRigaEOra()
        AvvioTests.ScegliModello(7)
        ModificaMesPub()
        Assert.Equal("SALDI", Salvato("MesPub", 2).Element("Codice").Value)
        ' MesPubOre holds bare values, so record 1 is read through its own Value, not through a
        ' child element.
        Assert.Equal("9", Salvato("MesPubOre", 1).Value)
    End Sub

    <Fact>
    Public Sub IvaSalvaDescrizioneEAliquota()
        AvvioTests.ScegliModello(7)
        ModificaIva()
        Dim aliquota = Salvato("Iva", 2)
        Assert.Equal("RIDOTTA", aliquota.Element("Descrizione").Value)
        Assert.Equal("10,00 %", aliquota.Element("Valore").Value)
    End Sub

    <Fact>
    Public Sub OpzioniGeneraliSalvaLOpzioneScelta()
        AvvioTests.ScegliModello(7)
        ModificaOpzioni()
        Assert.Equal("true", Salvato("OpzioniGenerali", 3).Element("Valore").Value)
        ' Record 4 staying false shows that only the option picked was set.
        Assert.Equal("false", Salvato("OpzioniGenerali", 4).Element("Valore").Value)
    End Sub

    <Fact>
    Public Sub ArticoliSalvaLArticolo()
        AvvioTests.ScegliModello(7)
        ModificaArticoli()
        Dim articolo = Salvato("Articoli", 2)
        Assert.Equal("CORNETTO", articolo.Element("Descrizione").Value)
        Assert.Equal("2", articolo.Element("Reparto").Value)
        Assert.Equal("1,20", articolo.Element("Prezzo").Value)
        Assert.Equal("8001234567890", articolo.Element("Codice").Value)
    End Sub

    <Fact>
    Public Sub AutorizzazioniSalvaAbilitazioneECodice()
        AvvioTests.ScegliModello(7)
        ModificaAutorizzazioni()
        Dim autorizzazione = Salvato("Autorizzazioni", 2)
        Assert.Equal("true", autorizzazione.Element("Abilitato").Value)
        Assert.Equal("12345", autorizzazione.Element("Codice").Value)
    End Sub

    <Fact>
    Public Sub CassieriSalvaIlCassiereDisabilitato()
        AvvioTests.ScegliModello(7)
        ModificaCassieri()
        Assert.Equal("MARIO", Salvato("Cassieri", 2).Element("Descrizione").Value)
        Assert.Equal("false", Salvato("Cassieri", 2).Element("Abilitato").Value)
    End Sub

    <Fact>
    Public Sub ClientiSalvaDatiERagioneSociale()
        AvvioTests.ScegliModello(7)
        ModificaClienti()
        Dim cliente = Salvato("Clienti", 2)
        Assert.Equal("ROSSI", cliente.Element("Descrizione").Value)
        Assert.Equal("40,00", cliente.Element("Max").Value)
        Assert.Equal("01234567890", cliente.Element("PIva").Value)
        Assert.Equal("RSSMRA80A01H501U", cliente.Element("CF").Value)
        Assert.Equal("via roma 1".PadRight(24), cliente.Element("Riga1").Value)
    End Sub

    <Fact>
    Public Sub VarieSalvaAzzeramentoESpegnimento()
        AvvioTests.ScegliModello(7)
        ModificaVarie()
        Dim radice = XDocument.Load(fileTemporaneo).Root
        ' These are azzeramentoAutomatico's four children in file order, matching what was typed:
        ' checkbox, mode, hours and minutes.
        Assert.Equal({"true", "1", "23", "30"}, radice.Element("azzeramentoAutomatico").Elements.Select(Function(x) x.Value))
        Assert.Equal("2", radice.Element("spegnimentoAutomatico").Element("modalita").Value)
        Assert.Equal("15", radice.Element("spegnimentoAutomatico").Element("tempo").Value)
    End Sub

    <Fact>
    Public Sub FatturaSalvaNumeroEStampe()
        AvvioTests.ScegliModello(7)
        ModificaFattura()
        Dim radice = XDocument.Load(fileTemporaneo).Root
        Assert.Equal("1", radice.Element("tipoStampanteEsterna").Value)
        Assert.Equal("15", radice.Element("fattura").Element("numero").Value)
        Assert.Equal(AscW("A"c).ToString, radice.Element("fattura").Element("numAlfa").Value)
        Assert.Equal("true", radice.Element("fattura").Element("doppiaCopia").Value)
        Assert.Equal("3", radice.Element("fattura").Element("iniHeader").Value)
        Assert.Equal("true", radice.Element("ricevuta").Element("stampaIntestazione").Value)
        Assert.Equal("5", radice.Element("ricevuta").Element("iniItem").Value)
    End Sub

    ' SMARTY's Varie editor adds the backlight, which only model 4 sends in VR record 2; its
    ' firmware (characters 9-11 of the revision, 110) takes the Varie records. SMARTY has no
    ' invoice section: its invoice type, number and letter go with Varie and come back with it.
    <Fact>
    Public Sub VarieSmartyInvianoERicevonoRetroilluminazioneEFattura()
        AvvioTests.ScegliModello(4)
        Esegui(Sub()
                   Forms.frmMain.VarieToolStripMenuItem.PerformClick()
                   Dim f = Forms.frmVarieSmarty
                   Assert.True(f.grpIlluminazione.Visible)
                   ' Unlike ModificaVarie, these numeric boxes are set through Value, not Text.
                   f.numModalitaSpegn.Value = 2
                   f.numTempo.Value = 15
                   f.numIlluminazione.Value = 1
                   f.numTempoIll.Value = 30
                   f.cmdSalva.PerformClick()
                   f.Close()
                   Forms.frmMain.FatturaToolStripMenuItem.PerformClick()
                   Forms.frmFattura.txtTipoStampante.Text = "SM"
                   Forms.frmFattura.numNumero.Value = 7
                   Forms.frmFattura.txtNumAlfa.Text = "B"
                   Forms.frmFattura.cmdSalva.PerformClick()
                   Forms.frmFattura.Close()
               End Sub)
        Dim spegnimento = XDocument.Load(fileTemporaneo).Root.Element("spegnimentoAutomatico")
        ' The two backlight values follow the mode and the time in spegnimentoAutomatico.
        Assert.Equal({"2", "15", "1", "30"}, spegnimento.Elements.Select(Function(x) x.Value))

        Dim varie As New SerialParam With {.txIntestazione = False, .txCortesia = False, .txReparti = False, .txModificatori = False,
                                           .txPagamenti = False, .txIva = False, .txAutorizzazioni = False, .txOpzioni = False, .txVarie = True}
        Using r As New Registro({}, "SM0012345678", "REV#0215110")
            Dim righe = Trasferisci(r, varie)
            Assert.Contains("VR;2;2;15;1;30;", righe)
            ' SM goes as typed, number 7 goes one lower as 6, and the letter B goes as itself. The
            ' receive below turns the 6 back into 7.
            Assert.Contains("FR;1;SM;6;B;", righe)

            ' Picking the model again resets cfg, so the values checked next can only come from
            ' the receive.
            AvvioTests.ScegliModello(4)
            Dim prima As SerialParam = Leggi(Function() serialP)
            Esegui(Sub()
                       serialP = varie
                       Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick()
                       serialP = prima
                       Assert.Equal(30, cfg.spegnimentoAutomatico.tempo_ill)
                       Assert.Equal("SM", cfg.tipoStampanteEsterna)
                       Assert.Equal(7, cfg.fattura.numero)
                       Assert.Equal("B"c, cfg.fattura.numAlfa)
                   End Sub)
        End Using
    End Sub

#End Region

    ' One transfer for every editor: each record edited above, as the register stores it.
    <Fact>
    Public Sub IlTrasferimentoInviaCioCheGliEditoriHannoSalvato()
        AvvioTests.ScegliModello(7)
        ModificaIntestazione()
        ModificaCortesia()
        ModificaReparti()
        ModificaModificatori()
        ModificaPagamenti()
        ModificaMesPub()
        ModificaIva()
        ModificaOpzioni()
        ModificaArticoli()
        ModificaAutorizzazioni()
        ModificaCassieri()
        ModificaClienti()
        ModificaVarie()
        ModificaFattura()

        Using r As New Registro({})
            ' The sections that some editors above write to are switched on here; the rest are
            ' sent as the new SerialParam has them.
            Dim righe = Trasferisci(r, New SerialParam With {.txMesPub = True, .txArticoli = True, .txClienti = True, .txRagioneSociale = True,
                                                              .txCassieri = True, .txVarie = True, .txFattura = True})
            ' The header keeps its 11 centring spaces and is padded to 32.
            Assert.Contains("HE;2;N;" & (Space(11) & "BAR SPORT").PadRight(32), righe)
            Assert.Contains("TR;" & "GRAZIE".PadRight(32) & ";2;D;", righe)
            Assert.Contains("PZ;12;S;", righe)
            ' The price 1,50 goes as 150 and the 40,00 limit as 4000, both in hundredths.
            Assert.Contains("RP;2;" & "PANE".PadRight(24) & ";150;2;N;4000;0;;N;N;;N;N;", righe)
            Assert.Contains("MD;2;" & "SCONTO".PadRight(16) & ";N;10000;;", righe)
            ' The 1000,00 maximum goes as 100000.
            Assert.Contains("PG;2;" & "BANCOMAT".PadRight(16) & ";N;N;N;100000;0;0;N;N;N;" & Space(22) & ";", righe)
            Assert.Contains("MS;2;" & "SALDI".PadRight(16) & ";N;", righe)
            Assert.Contains("MS;99;9;0;0;0", righe)
            Assert.Contains("IV;2;" & "RIDOTTA".PadRight(24) & ";1000;", righe)
            Assert.Contains("PZ;3;S;", righe)
            Assert.Contains("PL;2;" & "CORNETTO".PadRight(16) & ";2;120;8001234567890;;", righe)
            Assert.Contains("AU;2;S;12345;", righe)
            Assert.Contains("CS;2;" & "MARIO".PadRight(16) & ";N;;", righe)
            Assert.Contains("CN;2;" & "ROSSI".PadRight(16) & ";4000;01234567890;RSSMRA80A01H501U;", righe)
            Assert.Contains("RS;2;" & "VIA ROMA 1".PadRight(24) & ";" & Space(24) & ";" & Space(24) & ";", righe)
            Assert.Contains("VR;1;S;1;23;30;", righe)
            Assert.Contains("VR;2;2;15", righe)
            ' Invoice number 15 goes as 14, and the letter goes as A although the file holds its
            ' code.
            Assert.Contains("FR;1;1;14;A;", righe)
            Assert.Contains("FR;2;N;S;N;3;0;0;0;0;0;", righe)
            Assert.Contains("FR;3;S;N;0;5;0;0;", righe)
        End Using
    End Sub

    ' A slot left empty in the file is skipped, and the slots after it still go.
    <Fact>
    Public Sub UnPostoVuotoNonFermaIlTrasferimento()
        AvvioTests.ScegliModello(7)
        Esegui(Sub()
                   ' Slot 1 of six sections is emptied, and Serial writes cfg back to
                   ' fileTemporaneo, so those records are missing from the file that is
                   ' transferred.
                   cfg.Reparti(0) = Nothing
                   cfg.Cassieri(0) = Nothing
                   cfg.Pagamenti(0) = Nothing
                   cfg.Iva(0) = Nothing
                   cfg.MesPub(0) = Nothing
                   cfg.Articoli(0) = Nothing
                   Serial(fileTemporaneo, cfg)
               End Sub)
        Using r As New Registro({})
            Dim righe = Trasferisci(r, New SerialParam With {.txMesPub = True, .txArticoli = True, .txCassieri = True})
            For Each tipo In {"RP", "CS", "PG", "IV", "MS", "PL"}
                Assert.Contains(righe, Function(x) x.StartsWith(tipo & ";2;"))
            Next
        End Using
    End Sub

#Region " I controlli degli editori "

    ' The grid editors cut a description to what the register takes (the SF's 24 characters for
    ' a department) with their own message, and upper-case it.
    <Fact>
    Public Sub LeDescrizioniTroppoLungheSonoTagliateColMessaggio()
        AvvioTests.ScegliModello(7)
        Esegui(Sub() Forms.frmMain.RepartiToolStripMenuItem1.PerformClick())
        Dim reparti = Leggi(Function() Forms.frmReparti.dgReparti)
        ' ScriviConAvviso returns the message. The cell then holds the first 24 characters,
        ' upper-cased, including the trailing space.
        Assert.Equal("La descrizione del reparto non può essere più lunga di 24 caratteri.", ScriviConAvviso(reparti, 0, 0, "pane integrale di grano duro"))
        Assert.Equal("PANE INTEGRALE DI GRANO ", Leggi(Function() reparti(0, 0).Value))

        Esegui(Sub() Forms.frmMain.ModificatoriToolStripMenuItem1.PerformClick())
        Dim modificatori = Leggi(Function() Forms.frmModificatori.dgModificatori)
        Assert.Equal("La descrizione del modificatore non può essere più lunga di 16 caratteri.", ScriviConAvviso(modificatori, 0, 0, "sconto dipendenti"))
        Assert.Equal("SCONTO DIPENDENT", Leggi(Function() modificatori(0, 0).Value))

        Esegui(Sub() Forms.frmMain.PagamentiToolStripMenuItem1.PerformClick())
        Dim pagamenti = Leggi(Function() Forms.frmPagamenti.dgPagamenti)
        ' colDescrBuoniMensa has its own limit of 22 and its own message, so its index is read
        ' from the form.
        Dim buoni = Leggi(Function() Forms.frmPagamenti.colDescrBuoniMensa.Index)
        Assert.Equal("La descrizione del pagamento non può essere più lunga di 16 caratteri.", ScriviConAvviso(pagamenti, 0, 0, "carta di credito visa"))
        Assert.Equal("CARTA DI CREDITO", Leggi(Function() pagamenti(0, 0).Value))
        Assert.Equal("La descrizione dei buoni mensa non può essere più lunga di 22 caratteri.", ScriviConAvviso(pagamenti, buoni, 0, "buoni pasto aziendali ticket"))
        Assert.Equal("BUONI PASTO AZIENDALI ", Leggi(Function() pagamenti(buoni, 0).Value))

        Esegui(Sub() Forms.frmMain.MessaggioPubblicitarioToolStripMenuItem1.PerformClick())
        Dim mesPub = Leggi(Function() Forms.frmMesPub.dgMesPub)
        Assert.Equal("La riga del messaggio pubblicitario non può essere più lunga di 16 caratteri.", ScriviConAvviso(mesPub, 0, 0, "saldi di fine stagione"))
        Assert.Equal("SALDI DI FINE ST", Leggi(Function() mesPub(0, 0).Value))

        Esegui(Sub() Forms.frmMain.IvaToolStripMenuItem.PerformClick())
        Dim iva = Leggi(Function() Forms.frmIva.dgIva)
        Assert.Equal("La descrizione dell'aliquota non può essere più lunga di 24 caratteri.", ScriviConAvviso(iva, 0, 0, "aliquota ordinaria generale"))
        Assert.Equal("ALIQUOTA ORDINARIA GENER", Leggi(Function() iva(0, 0).Value))
    End Sub

    ' A limit keeps its first digit, in hundredths, as rxMinMax shows a received one, and one
    ' shown so stays so; an amount or a percentage is shown with its decimals.
    <Fact>
    Public Sub LimitiEImportiSonoMostratiComeLiFormattaIlCodice()
        AvvioTests.ScegliModello(7)
        Esegui(Sub()
                   Forms.frmMain.RepartiToolStripMenuItem1.PerformClick()
                   Dim f = Forms.frmReparti
                   ' 40,00 stays 40,00, and an empty maximum becomes 0,00. A price of 5 is 5
                   ' hundredths, shown as 0,05, and a discount of 1500 in thousandths is shown as
                   ' 1,500 %.
                   Scrivi(f.dgReparti, f.colMin.Index, 0, "40,00")
                   Scrivi(f.dgReparti, f.colMax.Index, 0, "")
                   Scrivi(f.dgReparti, f.colPrezzo2.Index, 0, "5")
                   Scrivi(f.dgReparti, f.colSconto.Index, 0, "1500")
                   Assert.Equal({"40,00", "0,00", "0,05", "1,500 %"}, {f.colMin, f.colMax, f.colPrezzo2, f.colSconto}.Select(Function(c) f.dgReparti(c.Index, 0).FormattedValue))

                   Forms.frmMain.ModificatoriToolStripMenuItem1.PerformClick()
                   Dim m = Forms.frmModificatori
                   Scrivi(m.dgModificatori, m.colMax.Index, 0, "5000")
                   Assert.Equal("5,000 %", m.dgModificatori(m.colMax.Index, 0).FormattedValue)

                   Forms.frmMain.PagamentiToolStripMenuItem1.PerformClick()
                   Dim p = Forms.frmPagamenti
                   Scrivi(p.dgPagamenti, p.colMaxResto.Index, 0, "250")
                   ' 250 keeps its first digit, 200 hundredths, and here Value itself already
                   ' holds the text 2,00, not only the displayed value.
                   Assert.Equal("2,00", p.dgPagamenti(p.colMaxResto.Index, 0).Value)
               End Sub)
    End Sub

    ' frmIntestazione and frmCortesiaN cut a line to the printer's width (32 on the SF).
    <Fact>
    Public Sub LeRigheDiStampaTroppoLungheSonoTagliate()
        Const avviso As String = "Il contenuto della singola riga di stampa non può essere di lungo di 32 caratteri."
        AvvioTests.ScegliModello(7)
        Esegui(Sub() Forms.frmMain.IntestazioneToolStripMenuItem1.PerformClick())
        Dim intestazione = Leggi(Function() Forms.frmIntestazione.dgIntestazione)
        Assert.Equal(avviso, ScriviConAvviso(intestazione, 0, 0, "bar tabacchi sport da mario e figli snc"))
        ' The text is cut to 32 characters and upper-cased.
        Assert.Equal("BAR TABACCHI SPORT DA MARIO E FI", Leggi(Function() intestazione(0, 0).Value))

        Esegui(Sub() Forms.frmMain.MessaggioDiCortesiaToolStripMenuItem1.PerformClick())
        Dim cortesia = Leggi(Function() Forms.frmCortesiaN.dgCortesia)
        Assert.Equal(avviso, ScriviConAvviso(cortesia, 0, 0, "grazie e arrivederci, a presto da noi"))
        Assert.Equal("GRAZIE E ARRIVEDERCI, A PRESTO D", Leggi(Function() cortesia(0, 0).Value))
    End Sub

    ' The models with 24-character lines keep the header and courtesy grids' Courier New 14.25,
    ' SF-EP80 takes Courier New 10: their rows are as tall as that font and no shorter than the
    ' grid's own, or Mono draws none of their text.
    <Fact>
    Public Sub LeRigheDiStampaSonoAlteQuantoIlLoroCarattere()
        ' Model 3's lines use 14.25-point Courier New and model 7's use 10-point.
        For Each modello In {3, 7}
            AvvioTests.ScegliModello(modello)
            Esegui(Sub()
                       Forms.frmMain.IntestazioneToolStripMenuItem1.PerformClick()
                       Forms.frmMain.MessaggioDiCortesiaToolStripMenuItem1.PerformClick()
                       For Each dg In {Forms.frmIntestazione.dgIntestazione, Forms.frmCortesiaN.dgCortesia}
                           Dim carattere = dg.Columns(0).InheritedStyle.Font
                           Assert.Equal(If(modello = 3, 14.25F, 10.0F), carattere.Size)
                           ' The row height in pixels is compared with Font.Height, the font's
                           ' line spacing, and the message shows both when the check fails.
                           Assert.True(dg.Rows(0).Height > carattere.Height, dg.Rows(0).Height & " <= " & carattere.Height)
                           ' A new grid's RowTemplate.Height is taken as the grid's own default
                           ' row height.
                           Assert.True(dg.Rows(0).Height >= New DataGridView().RowTemplate.Height, dg.Rows(0).Height & " px")
                       Next
                       Forms.frmIntestazione.Close()
                       Forms.frmCortesiaN.Close()
                   End Sub)
        Next
    End Sub

    ' A client's description is cut to 16, a VAT number that is not 11 digits or a tax code that
    ' is not 16 characters is refused; a cashier's description is cut as a client's.
    <Fact>
    Public Sub ClientiECassieriControllanoILoroCampi()
        AvvioTests.ScegliModello(7)
        Esegui(Sub() Forms.frmMain.ClientiToolStripMenuItem.PerformClick())
        Dim clienti = Leggi(Function() Forms.frmClienti.dgClienti)
        Assert.Equal("La descrizione del Reparto non può essere più lunga di 16 caratteri.", ScriviConAvviso(clienti, 0, 0, "ristorante da mario"))
        Assert.Equal("RISTORANTE DA MA", Leggi(Function() clienti(0, 0).Value))
        ' A 10-digit VAT number is refused and the cell is left empty, and so is a 15-character
        ' tax code.
        Assert.Equal("La partita IVA  deve essere di 11 cifre", ScriviConAvviso(clienti, 2, 0, "0123456789"))
        Assert.Equal("", Leggi(Function() clienti(2, 0).Value))
        Assert.Equal("Il Codice Fiscale deve essere di 16 caratteri", ScriviConAvviso(clienti, 3, 0, "rssmra80a01h501"))
        Assert.Equal("", Leggi(Function() clienti(3, 0).Value))

        Esegui(Sub() Forms.frmMain.CassieriToolStripMenuItem.PerformClick())
        Dim cassieri = Leggi(Function() Forms.frmCassieri.dgCassieri)
        Assert.Equal("La descrizione del Reparto non può essere più lunga di 16 caratteri.", ScriviConAvviso(cassieri, 0, 0, "giovanni battista"))
        Assert.Equal("GIOVANNI BATTIST", Leggi(Function() cassieri(0, 0).Value))
    End Sub

    ' An item's description is cut to the SF's 24 characters, its EAN code to 13 digits, and a
    ' department that the model does not have (41, or 0) is refused.
    <Fact>
    Public Sub ArticoliControllaDescrizioneRepartoECodice()
        AvvioTests.ScegliModello(7)
        Esegui(Sub() Forms.frmMain.ArticoliToolStripMenuItem1.PerformClick())
        Dim dg = Leggi(Function() Forms.frmArticoli.dgArticoli)
        Assert.Equal("La descrizione dell'articolo non può essere più lunga di 24 caratteri.", ScriviConAvviso(dg, 0, 0, "cornetto alla crema pasticcera"))
        Assert.Equal("CORNETTO ALLA CREMA PAST", Leggi(Function() dg(0, 0).Value))
        ' After 41 is refused the cell holds 1; 0 is refused with the same message.
        Assert.Equal("Il Reparto di riferimento associabile deve essere un valore compreso tra 1 e 40.", ScriviConAvviso(dg, 1, 0, "41"))
        Assert.Equal("1", Leggi(Function() CStr(dg(1, 0).Value)))
        Assert.Equal("Il Reparto di riferimento associabile deve essere un valore compreso tra 1 e 40.", ScriviConAvviso(dg, 1, 0, "0"))
        ' Fourteen digits are cut to the first 13.
        Assert.Equal("Il codice EAN non può avere più di 13 cifre", ScriviConAvviso(dg, 3, 0, "80012345678901"))
        Assert.Equal("8001234567890", Leggi(Function() dg(3, 0).Value))
    End Sub

    ' An authorization code must be 5 digits: a shorter one is kept after the message, a longer
    ' one is cut.
    <Fact>
    Public Sub AutorizzazioniVuoleUnCodiceDiCinqueCifre()
        Const avviso As String = "Il codice di autorizzazione deve essere di 5 cifre."
        AvvioTests.ScegliModello(7)
        Esegui(Sub() Forms.frmMain.AutorizzazioniToolStripMenuItem1.PerformClick())
        Dim dg = Leggi(Function() Forms.frmAutorizzazioni.AutorizzazioniDataGridView)
        ' Four digits bring the message but are kept. Six digits, on the next row, bring the
        ' message and are cut to five.
        Assert.Equal(avviso, ScriviConAvviso(dg, 2, 0, "1234"))
        Assert.Equal("1234", Leggi(Function() dg(2, 0).Value))
        Assert.Equal(avviso, ScriviConAvviso(dg, 2, 1, "123456"))
        Assert.Equal("12345", Leggi(Function() dg(2, 1).Value))
    End Sub

#End Region

End Class
