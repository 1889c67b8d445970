Partial Public Class frmMain

#Region " Windows Form Designer generated code "

    'NOTA: la procedura che segue è richiesta da Windows Form Designer
    'Può essere modificata in Windows Form Designer.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaConNomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaComeModelloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntestazioneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessaggioDiCortesiaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessaggioPubblicitarioToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RepartiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificatoriToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagamentiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArticoliToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpzioniGeneraliToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutorizzazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TastieraToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tastiera24TastiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tastiera60TastiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClientiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CassieriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.VarieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasmissioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RicezioneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasferimentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrasferimentoDisegniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasferimentoDisegniCon740E741ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpzioniTrasferimentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbilitazioneFunzioniConPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraficaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasferimentoDisegniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioneGraficaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RitardoTxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProtXonXoff = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtSimT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.VenditaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScannerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbilitaScannerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfiguraScanner = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.progressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblMatricola = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblRevSW = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.cmdApri = New System.Windows.Forms.ToolStripButton()
        Me.cmdSalva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.tsbDisegno = New System.Windows.Forms.ToolStripButton()
        Me.tsbArticoliEsp = New System.Windows.Forms.ToolStripButton()
        Me.cmbCOMPorts = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.cmbBaudRate = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.openFile = New System.Windows.Forms.OpenFileDialog()
        Me.saveFile = New System.Windows.Forms.SaveFileDialog()
        Me.dgElencoFile = New System.Windows.Forms.DataGridView()
        Me.lblUltimoRecord = New System.Windows.Forms.Label()
        Me.imgModello = New System.Windows.Forms.PictureBox()
        Me.TabDatiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.toolStrip.SuspendLayout()
        CType(Me.dgElencoFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgModello, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabDatiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ModificaToolStripMenuItem, Me.TrasmissioneToolStripMenuItem, Me.GraficaToolStripMenuItem1, Me.ConfigurazioneToolStripMenuItem, Me.ScannerToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaToolStripMenuItem, Me.ToolStripSeparator12, Me.ApriToolStripMenuItem, Me.SalvaToolStripMenuItem, Me.SalvaConNomeToolStripMenuItem, Me.SalvaComeModelloToolStripMenuItem, Me.ToolStripSeparator4, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NuovaToolStripMenuItem
        '
        Me.NuovaToolStripMenuItem.Name = "NuovaToolStripMenuItem"
        Me.NuovaToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.NuovaToolStripMenuItem.Text = "Nuova"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(191, 6)
        '
        'ApriToolStripMenuItem
        '
        Me.ApriToolStripMenuItem.Name = "ApriToolStripMenuItem"
        Me.ApriToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ApriToolStripMenuItem.Text = "Apri Configurazione ..."
        '
        'SalvaToolStripMenuItem
        '
        Me.SalvaToolStripMenuItem.Enabled = False
        Me.SalvaToolStripMenuItem.Name = "SalvaToolStripMenuItem"
        Me.SalvaToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SalvaToolStripMenuItem.Text = "Salva"
        '
        'SalvaConNomeToolStripMenuItem
        '
        Me.SalvaConNomeToolStripMenuItem.Enabled = False
        Me.SalvaConNomeToolStripMenuItem.Name = "SalvaConNomeToolStripMenuItem"
        Me.SalvaConNomeToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SalvaConNomeToolStripMenuItem.Text = "Salva con nome ..."
        '
        'SalvaComeModelloToolStripMenuItem
        '
        Me.SalvaComeModelloToolStripMenuItem.Enabled = False
        Me.SalvaComeModelloToolStripMenuItem.Name = "SalvaComeModelloToolStripMenuItem"
        Me.SalvaComeModelloToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SalvaComeModelloToolStripMenuItem.Text = "Salva come Modello ..."
        Me.SalvaComeModelloToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(191, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ModificaToolStripMenuItem
        '
        Me.ModificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IntestazioneToolStripMenuItem1, Me.MessaggioDiCortesiaToolStripMenuItem1, Me.MessaggioPubblicitarioToolStripMenuItem1, Me.ToolStripSeparator5, Me.RepartiToolStripMenuItem1, Me.ModificatoriToolStripMenuItem1, Me.PagamentiToolStripMenuItem1, Me.IvaToolStripMenuItem, Me.ToolStripSeparator6, Me.ArticoliToolStripMenuItem1, Me.ToolStripSeparator8, Me.OpzioniGeneraliToolStripMenuItem1, Me.AutorizzazioniToolStripMenuItem1, Me.TastieraToolStripMenuItem1, Me.Tastiera24TastiToolStripMenuItem, Me.Tastiera60TastiToolStripMenuItem, Me.ToolStripSeparator13, Me.ClientiToolStripMenuItem, Me.CassieriToolStripMenuItem, Me.ToolStripSeparator14, Me.VarieToolStripMenuItem, Me.FatturaToolStripMenuItem})
        Me.ModificaToolStripMenuItem.Name = "ModificaToolStripMenuItem"
        Me.ModificaToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.ModificaToolStripMenuItem.Text = "Modifica"
        '
        'IntestazioneToolStripMenuItem1
        '
        Me.IntestazioneToolStripMenuItem1.Enabled = False
        Me.IntestazioneToolStripMenuItem1.Name = "IntestazioneToolStripMenuItem1"
        Me.IntestazioneToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.IntestazioneToolStripMenuItem1.Text = "Intestazione"
        '
        'MessaggioDiCortesiaToolStripMenuItem1
        '
        Me.MessaggioDiCortesiaToolStripMenuItem1.Enabled = False
        Me.MessaggioDiCortesiaToolStripMenuItem1.Name = "MessaggioDiCortesiaToolStripMenuItem1"
        Me.MessaggioDiCortesiaToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.MessaggioDiCortesiaToolStripMenuItem1.Text = "Messaggio di cortesia"
        '
        'MessaggioPubblicitarioToolStripMenuItem1
        '
        Me.MessaggioPubblicitarioToolStripMenuItem1.Enabled = False
        Me.MessaggioPubblicitarioToolStripMenuItem1.Name = "MessaggioPubblicitarioToolStripMenuItem1"
        Me.MessaggioPubblicitarioToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.MessaggioPubblicitarioToolStripMenuItem1.Text = "Messaggio pubblicitario"
        Me.MessaggioPubblicitarioToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(192, 6)
        '
        'RepartiToolStripMenuItem1
        '
        Me.RepartiToolStripMenuItem1.Enabled = False
        Me.RepartiToolStripMenuItem1.Name = "RepartiToolStripMenuItem1"
        Me.RepartiToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.RepartiToolStripMenuItem1.Text = "Reparti"
        '
        'ModificatoriToolStripMenuItem1
        '
        Me.ModificatoriToolStripMenuItem1.Enabled = False
        Me.ModificatoriToolStripMenuItem1.Name = "ModificatoriToolStripMenuItem1"
        Me.ModificatoriToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.ModificatoriToolStripMenuItem1.Text = "Modificatori"
        '
        'PagamentiToolStripMenuItem1
        '
        Me.PagamentiToolStripMenuItem1.Enabled = False
        Me.PagamentiToolStripMenuItem1.Name = "PagamentiToolStripMenuItem1"
        Me.PagamentiToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.PagamentiToolStripMenuItem1.Text = "Pagamenti"
        '
        'IvaToolStripMenuItem
        '
        Me.IvaToolStripMenuItem.Enabled = False
        Me.IvaToolStripMenuItem.Name = "IvaToolStripMenuItem"
        Me.IvaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.IvaToolStripMenuItem.Text = "Iva"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(192, 6)
        '
        'ArticoliToolStripMenuItem1
        '
        Me.ArticoliToolStripMenuItem1.Enabled = False
        Me.ArticoliToolStripMenuItem1.Name = "ArticoliToolStripMenuItem1"
        Me.ArticoliToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.ArticoliToolStripMenuItem1.Text = "Articoli"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(192, 6)
        '
        'OpzioniGeneraliToolStripMenuItem1
        '
        Me.OpzioniGeneraliToolStripMenuItem1.Enabled = False
        Me.OpzioniGeneraliToolStripMenuItem1.Name = "OpzioniGeneraliToolStripMenuItem1"
        Me.OpzioniGeneraliToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.OpzioniGeneraliToolStripMenuItem1.Text = "Opzioni generali"
        '
        'AutorizzazioniToolStripMenuItem1
        '
        Me.AutorizzazioniToolStripMenuItem1.Enabled = False
        Me.AutorizzazioniToolStripMenuItem1.Name = "AutorizzazioniToolStripMenuItem1"
        Me.AutorizzazioniToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.AutorizzazioniToolStripMenuItem1.Text = "Autorizzazioni"
        '
        'TastieraToolStripMenuItem1
        '
        Me.TastieraToolStripMenuItem1.Enabled = False
        Me.TastieraToolStripMenuItem1.Name = "TastieraToolStripMenuItem1"
        Me.TastieraToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.TastieraToolStripMenuItem1.Text = "Tastiera"
        Me.TastieraToolStripMenuItem1.Visible = False
        '
        'Tastiera24TastiToolStripMenuItem
        '
        Me.Tastiera24TastiToolStripMenuItem.Enabled = False
        Me.Tastiera24TastiToolStripMenuItem.Name = "Tastiera24TastiToolStripMenuItem"
        Me.Tastiera24TastiToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Tastiera24TastiToolStripMenuItem.Text = "Tastiera (24 tasti)"
        Me.Tastiera24TastiToolStripMenuItem.Visible = False
        '
        'Tastiera60TastiToolStripMenuItem
        '
        Me.Tastiera60TastiToolStripMenuItem.Enabled = False
        Me.Tastiera60TastiToolStripMenuItem.Name = "Tastiera60TastiToolStripMenuItem"
        Me.Tastiera60TastiToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Tastiera60TastiToolStripMenuItem.Text = "Tastiera (60 tasti)"
        Me.Tastiera60TastiToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(192, 6)
        '
        'ClientiToolStripMenuItem
        '
        Me.ClientiToolStripMenuItem.Enabled = False
        Me.ClientiToolStripMenuItem.Name = "ClientiToolStripMenuItem"
        Me.ClientiToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ClientiToolStripMenuItem.Text = "Clienti"
        '
        'CassieriToolStripMenuItem
        '
        Me.CassieriToolStripMenuItem.Enabled = False
        Me.CassieriToolStripMenuItem.Name = "CassieriToolStripMenuItem"
        Me.CassieriToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CassieriToolStripMenuItem.Text = "Cassieri"
        Me.CassieriToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(192, 6)
        '
        'VarieToolStripMenuItem
        '
        Me.VarieToolStripMenuItem.Enabled = False
        Me.VarieToolStripMenuItem.Name = "VarieToolStripMenuItem"
        Me.VarieToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.VarieToolStripMenuItem.Text = "Varie"
        '
        'FatturaToolStripMenuItem
        '
        Me.FatturaToolStripMenuItem.Enabled = False
        Me.FatturaToolStripMenuItem.Name = "FatturaToolStripMenuItem"
        Me.FatturaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.FatturaToolStripMenuItem.Text = "Fattura/Ricevuta"
        '
        'TrasmissioneToolStripMenuItem
        '
        Me.TrasmissioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RicezioneToolStripMenuItem1, Me.TrasferimentoToolStripMenuItem, Me.ToolStripSeparator1, Me.TrasferimentoDisegniToolStripMenuItem, Me.TrasferimentoDisegniCon740E741ToolStripMenuItem, Me.ToolStripSeparator11, Me.OpzioniTrasferimentoToolStripMenuItem, Me.AbilitazioneFunzioniConPasswordToolStripMenuItem})
        Me.TrasmissioneToolStripMenuItem.Name = "TrasmissioneToolStripMenuItem"
        Me.TrasmissioneToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.TrasmissioneToolStripMenuItem.Text = "Comunicazione"
        '
        'RicezioneToolStripMenuItem1
        '
        Me.RicezioneToolStripMenuItem1.Name = "RicezioneToolStripMenuItem1"
        Me.RicezioneToolStripMenuItem1.Size = New System.Drawing.Size(261, 22)
        Me.RicezioneToolStripMenuItem1.Text = "Ricezione"
        '
        'TrasferimentoToolStripMenuItem
        '
        Me.TrasferimentoToolStripMenuItem.Name = "TrasferimentoToolStripMenuItem"
        Me.TrasferimentoToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.TrasferimentoToolStripMenuItem.Text = "Trasferimento"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(258, 6)
        '
        'TrasferimentoDisegniToolStripMenuItem
        '
        Me.TrasferimentoDisegniToolStripMenuItem.Name = "TrasferimentoDisegniToolStripMenuItem"
        Me.TrasferimentoDisegniToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.TrasferimentoDisegniToolStripMenuItem.Text = "Trasferimento disegni testa e/o coda"
        '
        'TrasferimentoDisegniCon740E741ToolStripMenuItem
        '
        Me.TrasferimentoDisegniCon740E741ToolStripMenuItem.Name = "TrasferimentoDisegniCon740E741ToolStripMenuItem"
        Me.TrasferimentoDisegniCon740E741ToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.TrasferimentoDisegniCon740E741ToolStripMenuItem.Text = "Trasferimento disegni con 740 e 741"
        Me.TrasferimentoDisegniCon740E741ToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(258, 6)
        '
        'OpzioniTrasferimentoToolStripMenuItem
        '
        Me.OpzioniTrasferimentoToolStripMenuItem.Name = "OpzioniTrasferimentoToolStripMenuItem"
        Me.OpzioniTrasferimentoToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.OpzioniTrasferimentoToolStripMenuItem.Text = "Opzioni trasferimento"
        '
        'AbilitazioneFunzioniConPasswordToolStripMenuItem
        '
        Me.AbilitazioneFunzioniConPasswordToolStripMenuItem.Name = "AbilitazioneFunzioniConPasswordToolStripMenuItem"
        Me.AbilitazioneFunzioniConPasswordToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.AbilitazioneFunzioniConPasswordToolStripMenuItem.Text = "Abilitazione funzioni con password"
        '
        'GraficaToolStripMenuItem1
        '
        Me.GraficaToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrasferimentoDisegniToolStripMenuItem1, Me.ConfigurazioneGraficaToolStripMenuItem})
        Me.GraficaToolStripMenuItem1.Name = "GraficaToolStripMenuItem1"
        Me.GraficaToolStripMenuItem1.Size = New System.Drawing.Size(53, 20)
        Me.GraficaToolStripMenuItem1.Text = "Grafica"
        '
        'TrasferimentoDisegniToolStripMenuItem1
        '
        Me.TrasferimentoDisegniToolStripMenuItem1.Name = "TrasferimentoDisegniToolStripMenuItem1"
        Me.TrasferimentoDisegniToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.TrasferimentoDisegniToolStripMenuItem1.Text = "Trasferimento disegni"
        '
        'ConfigurazioneGraficaToolStripMenuItem
        '
        Me.ConfigurazioneGraficaToolStripMenuItem.Name = "ConfigurazioneGraficaToolStripMenuItem"
        Me.ConfigurazioneGraficaToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ConfigurazioneGraficaToolStripMenuItem.Text = "Configurazione grafica"
        '
        'ConfigurazioneToolStripMenuItem
        '
        Me.ConfigurazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem, Me.RitardoTxToolStripMenuItem, Me.ToolStripSeparator3, Me.ProtXonXoff, Me.ProtSimT, Me.ToolStripSeparator7, Me.VenditaToolStripMenuItem})
        Me.ConfigurazioneToolStripMenuItem.Name = "ConfigurazioneToolStripMenuItem"
        Me.ConfigurazioneToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.ConfigurazioneToolStripMenuItem.Text = "ECR"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(227, 6)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'RitardoTxToolStripMenuItem
        '
        Me.RitardoTxToolStripMenuItem.CheckOnClick = True
        Me.RitardoTxToolStripMenuItem.Name = "RitardoTxToolStripMenuItem"
        Me.RitardoTxToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RitardoTxToolStripMenuItem.Text = "Ritardo tx"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(227, 6)
        '
        'ProtXonXoff
        '
        Me.ProtXonXoff.Checked = True
        Me.ProtXonXoff.CheckOnClick = True
        Me.ProtXonXoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ProtXonXoff.Name = "ProtXonXoff"
        Me.ProtXonXoff.Size = New System.Drawing.Size(230, 22)
        Me.ProtXonXoff.Text = "Protocollo Xon-Xoff"
        '
        'ProtSimT
        '
        Me.ProtSimT.CheckOnClick = True
        Me.ProtSimT.Name = "ProtSimT"
        Me.ProtSimT.Size = New System.Drawing.Size(230, 22)
        Me.ProtSimT.Text = "Protocollo Simulazione tastiera"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(227, 6)
        '
        'VenditaToolStripMenuItem
        '
        Me.VenditaToolStripMenuItem.Name = "VenditaToolStripMenuItem"
        Me.VenditaToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.VenditaToolStripMenuItem.Text = "Vendita"
        '
        'ScannerToolStripMenuItem
        '
        Me.ScannerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbilitaScannerToolStripMenuItem, Me.mnuConfiguraScanner})
        Me.ScannerToolStripMenuItem.Name = "ScannerToolStripMenuItem"
        Me.ScannerToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.ScannerToolStripMenuItem.Text = "Scanner"
        '
        'AbilitaScannerToolStripMenuItem
        '
        Me.AbilitaScannerToolStripMenuItem.CheckOnClick = True
        Me.AbilitaScannerToolStripMenuItem.Name = "AbilitaScannerToolStripMenuItem"
        Me.AbilitaScannerToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AbilitaScannerToolStripMenuItem.Text = "Scanner abilitato"
        '
        'mnuConfiguraScanner
        '
        Me.mnuConfiguraScanner.Image = My.Resources.SCANNER
        Me.mnuConfiguraScanner.Name = "mnuConfiguraScanner"
        Me.mnuConfiguraScanner.Size = New System.Drawing.Size(198, 22)
        Me.mnuConfiguraScanner.Text = "Configurazione scanner"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progressBar1, Me.lblMatricola, Me.lblRevSW})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 506)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'progressBar1
        '
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'lblMatricola
        '
        Me.lblMatricola.AutoSize = False
        Me.lblMatricola.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblMatricola.Name = "lblMatricola"
        Me.lblMatricola.Size = New System.Drawing.Size(300, 17)
        Me.lblMatricola.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRevSW
        '
        Me.lblRevSW.AutoSize = False
        Me.lblRevSW.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblRevSW.Name = "lblRevSW"
        Me.lblRevSW.Size = New System.Drawing.Size(220, 17)
        Me.lblRevSW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'toolStrip
        '
        Me.toolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.cmdApri, Me.cmdSalva, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripButton5, Me.tsbDisegno, Me.tsbArticoliEsp, Me.cmbCOMPorts, Me.ToolStripButton7, Me.cmbBaudRate, Me.ToolStripButton8, Me.ToolStripButton1})
        Me.toolStrip.Location = New System.Drawing.Point(0, 24)
        Me.toolStrip.Name = "toolStrip"
        Me.toolStrip.Size = New System.Drawing.Size(792, 27)
        Me.toolStrip.TabIndex = 7
        Me.toolStrip.Text = "ToolStrip1"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(67, 24)
        Me.ToolStripButton9.Text = "Modello"
        '
        'cmdApri
        '
        Me.cmdApri.Image = CType(resources.GetObject("cmdApri.Image"), System.Drawing.Image)
        Me.cmdApri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdApri.Name = "cmdApri"
        Me.cmdApri.Size = New System.Drawing.Size(50, 24)
        Me.cmdApri.Text = "Apri"
        '
        'cmdSalva
        '
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(57, 24)
        Me.cmdSalva.Text = "Salva"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.AutoSize = False
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(72, 24)
        Me.ToolStripButton4.Text = "Trasmetti"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(55, 24)
        Me.ToolStripButton5.Text = "Ricevi"
        '
        'tsbDisegno
        '
        Me.tsbDisegno.Image = CType(resources.GetObject("tsbDisegno.Image"), System.Drawing.Image)
        Me.tsbDisegno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDisegno.Name = "tsbDisegno"
        Me.tsbDisegno.Size = New System.Drawing.Size(69, 24)
        Me.tsbDisegno.Text = "Disegno"
        '
        'tsbArticoliEsp
        '
        Me.tsbArticoliEsp.Image = CType(resources.GetObject("tsbArticoliEsp.Image"), System.Drawing.Image)
        Me.tsbArticoliEsp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArticoliEsp.Name = "tsbArticoliEsp"
        Me.tsbArticoliEsp.Size = New System.Drawing.Size(63, 24)
        Me.tsbArticoliEsp.Text = "Articoli"
        Me.tsbArticoliEsp.Visible = False
        '
        'cmbCOMPorts
        '
        Me.cmbCOMPorts.AutoSize = False
        Me.cmbCOMPorts.IntegralHeight = False
        Me.cmbCOMPorts.Name = "cmbCOMPorts"
        Me.cmbCOMPorts.Size = New System.Drawing.Size(60, 21)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Pulsanti_Sblocca
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(57, 24)
        Me.ToolStripButton7.Text = "Open"
        Me.ToolStripButton7.ToolTipText = "Open (test di collegamento)"
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.AutoSize = False
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(60, 21)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(57, 24)
        Me.ToolStripButton8.Text = "Close"
        Me.ToolStripButton8.ToolTipText = "Close  (test di collegamento)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Pulsanti_Uscita
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(24, 24)
        '
        'openFile
        '
        Me.openFile.FileName = "OpenFileDialog1"
        '
        'dgElencoFile
        '
        Me.dgElencoFile.AllowUserToAddRows = False
        Me.dgElencoFile.AllowUserToDeleteRows = False
        Me.dgElencoFile.AllowUserToResizeColumns = False
        Me.dgElencoFile.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgElencoFile.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoFile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgElencoFile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgElencoFile.BackgroundColor = System.Drawing.Color.PowderBlue
        Me.dgElencoFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgElencoFile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(255, 192, 255)
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElencoFile.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoFile.Location = New System.Drawing.Point(600, 54)
        Me.dgElencoFile.Name = "dgElencoFile"
        Me.dgElencoFile.RowHeadersWidth = 25
        Me.dgElencoFile.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.dgElencoFile.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgElencoFile.Size = New System.Drawing.Size(192, 302)
        Me.dgElencoFile.TabIndex = 10
        Me.dgElencoFile.Visible = False
        '
        'lblUltimoRecord
        '
        Me.lblUltimoRecord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblUltimoRecord.AutoSize = True
        Me.lblUltimoRecord.BackColor = System.Drawing.Color.PowderBlue
        Me.lblUltimoRecord.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUltimoRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoRecord.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUltimoRecord.Location = New System.Drawing.Point(5, 479)
        Me.lblUltimoRecord.Name = "lblUltimoRecord"
        Me.lblUltimoRecord.Size = New System.Drawing.Size(2, 18)
        Me.lblUltimoRecord.TabIndex = 11
        '
        'imgModello
        '
        Me.imgModello.Location = New System.Drawing.Point(0, 52)
        Me.imgModello.Name = "imgModello"
        Me.imgModello.Size = New System.Drawing.Size(793, 452)
        Me.imgModello.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgModello.TabIndex = 9
        Me.imgModello.TabStop = False
        '
        'TabDatiBindingSource
        '
        Me.TabDatiBindingSource.DataSource = GetType(TabDati)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(792, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblUltimoRecord)
        Me.Controls.Add(Me.dgElencoFile)
        Me.Controls.Add(Me.toolStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.imgModello)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        CType(Me.dgElencoFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgModello, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabDatiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
