<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArticoliEsp
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticoliEsp))
        Me.dgArticoli = New System.Windows.Forms.DataGridView()
        Me.Indice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Abilitato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reparto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Totale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DoppiaAltezza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ArticoliEspBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.openFile = New System.Windows.Forms.OpenFileDialog()
        Me.lblRecordTX = New System.Windows.Forms.Label()
        Me.saveFile = New System.Windows.Forms.SaveFileDialog()
        Me.tmrScanner = New System.Windows.Forms.Timer(Me.components)
        Me.stsBarra = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatoScanner = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatoInserimento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdRicevi = New System.Windows.Forms.Button()
        Me.cmdInterrompi = New System.Windows.Forms.Button()
        Me.cmdTrasmetti = New System.Windows.Forms.Button()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.NuovoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ApriToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SalvaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.TagliaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopiaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.IncollaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tsbElimina = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImportaDB = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminaTuttiArticoli = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.chkScannerAbilitato = New System.Windows.Forms.CheckBox()
        Me.ARTPROBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.INCROCIODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REPARTODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubRepartoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRZVNDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INCROCIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EANCODEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INCROCIODataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgArtPro = New System.Windows.Forms.DataGridView()
        Me.INCROCIODataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REPARTODataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DESCASDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRZVNDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ARTPROBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DbDataSet = New BelveTo.dbDataSet()
        Me.dgIncroci = New System.Windows.Forms.DataGridView()
        Me.EANCODEDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INCROCIODataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INCROCIBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ARTPROTableAdapter = New BelveTo.dbDataSetTableAdapters.ARTPROTableAdapter()
        Me.INCROCITableAdapter = New BelveTo.dbDataSetTableAdapters.INCROCITableAdapter()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkTutti = New System.Windows.Forms.RadioButton()
        Me.chkModificati = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkAzzera = New System.Windows.Forms.CheckBox()
        Me.chkRxMovimentati = New System.Windows.Forms.RadioButton()
        Me.chkRxTutto = New System.Windows.Forms.RadioButton()
        Me.chkRxConfig = New System.Windows.Forms.RadioButton()
        Me.txtAppo = New System.Windows.Forms.TextBox()
        CType(Me.dgArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliEspBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsBarra.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.ARTPROBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INCROCIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgArtPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ARTPROBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgIncroci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INCROCIBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgArticoli
        '
        Me.dgArticoli.AutoGenerateColumns = False
        Me.dgArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Indice, Me.Abilitato, Me.DataGridViewTextBoxColumn2, Me.Codice, Me.Reparto, Me.DataGridViewTextBoxColumn4, Me.Totale, Me.Quantita, Me.Prezzo2, Me.DoppiaAltezza})
        Me.dgArticoli.DataSource = Me.ArticoliEspBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArticoli.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgArticoli.Location = New System.Drawing.Point(12, 40)
        Me.dgArticoli.Name = "dgArticoli"
        Me.dgArticoli.RowHeadersWidth = 25
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgArticoli.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgArticoli.Size = New System.Drawing.Size(580, 466)
        Me.dgArticoli.TabIndex = 2
        '
        'Indice
        '
        Me.Indice.DataPropertyName = "Indice"
        Me.Indice.HeaderText = "Indice"
        Me.Indice.Name = "Indice"
        Me.Indice.Width = 45
        '
        'Abilitato
        '
        Me.Abilitato.DataPropertyName = "Abilitato"
        Me.Abilitato.HeaderText = "Abilitato"
        Me.Abilitato.Name = "Abilitato"
        Me.Abilitato.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.Width = 90
        '
        'Reparto
        '
        Me.Reparto.DataPropertyName = "Reparto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Reparto.DefaultCellStyle = DataGridViewCellStyle3
        Me.Reparto.FillWeight = 90.0!
        Me.Reparto.HeaderText = "Reparto"
        Me.Reparto.Name = "Reparto"
        Me.Reparto.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Prezzo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'Totale
        '
        Me.Totale.DataPropertyName = "Totale"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Totale.DefaultCellStyle = DataGridViewCellStyle9
        Me.Totale.HeaderText = "Totale"
        Me.Totale.Name = "Totale"
        Me.Totale.Width = 60
        '
        'Quantita
        '
        Me.Quantita.DataPropertyName = "Quantita"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Quantita.DefaultCellStyle = DataGridViewCellStyle5
        Me.Quantita.HeaderText = "Quantita"
        Me.Quantita.Name = "Quantita"
        Me.Quantita.Width = 60
        '
        'Prezzo2
        '
        Me.Prezzo2.DataPropertyName = "Prezzo2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Prezzo2.HeaderText = "Prezzo2"
        Me.Prezzo2.Name = "Prezzo2"
        '
        'DoppiaAltezza
        '
        Me.DoppiaAltezza.DataPropertyName = "DoppiaAltezza"
        Me.DoppiaAltezza.HeaderText = "DoppiaAltezza"
        Me.DoppiaAltezza.Name = "DoppiaAltezza"
        '
        'ArticoliEspBindingSource
        '
        Me.ArticoliEspBindingSource.DataSource = GetType(BelveTo.ArticoliEsp)
        '
        'openFile
        '
        Me.openFile.FileName = "OpenFileDialog1"
        '
        'lblRecordTX
        '
        Me.lblRecordTX.AutoSize = True
        Me.lblRecordTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordTX.ForeColor = System.Drawing.Color.Green
        Me.lblRecordTX.Location = New System.Drawing.Point(612, 422)
        Me.lblRecordTX.Name = "lblRecordTX"
        Me.lblRecordTX.Size = New System.Drawing.Size(65, 15)
        Me.lblRecordTX.TabIndex = 49
        Me.lblRecordTX.Text = "Record:  "
        Me.lblRecordTX.Visible = False
        '
        'tmrScanner
        '
        Me.tmrScanner.Interval = 400
        '
        'stsBarra
        '
        Me.stsBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar1, Me.lblStatoScanner, Me.lblStatoInserimento})
        Me.stsBarra.Location = New System.Drawing.Point(0, 520)
        Me.stsBarra.Name = "stsBarra"
        Me.stsBarra.Size = New System.Drawing.Size(757, 22)
        Me.stsBarra.TabIndex = 51
        Me.stsBarra.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(280, 16)
        '
        'lblStatoScanner
        '
        Me.lblStatoScanner.Name = "lblStatoScanner"
        Me.lblStatoScanner.Size = New System.Drawing.Size(75, 17)
        Me.lblStatoScanner.Text = "Stato Scanner"
        '
        'lblStatoInserimento
        '
        Me.lblStatoInserimento.Name = "lblStatoInserimento"
        Me.lblStatoInserimento.Size = New System.Drawing.Size(107, 17)
        Me.lblStatoInserimento.Text = "Inserimento-Modifica"
        '
        'cmdRicevi
        '
        Me.cmdRicevi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdRicevi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdRicevi.Location = New System.Drawing.Point(607, 164)
        Me.cmdRicevi.Name = "cmdRicevi"
        Me.cmdRicevi.Size = New System.Drawing.Size(141, 53)
        Me.cmdRicevi.TabIndex = 50
        Me.cmdRicevi.Text = "Ricevi Articoli dalla cassa"
        Me.cmdRicevi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRicevi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdRicevi.UseVisualStyleBackColor = False
        '
        'cmdInterrompi
        '
        Me.cmdInterrompi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdInterrompi.Image = CType(resources.GetObject("cmdInterrompi.Image"), System.Drawing.Image)
        Me.cmdInterrompi.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdInterrompi.Location = New System.Drawing.Point(610, 440)
        Me.cmdInterrompi.Name = "cmdInterrompi"
        Me.cmdInterrompi.Size = New System.Drawing.Size(138, 43)
        Me.cmdInterrompi.TabIndex = 43
        Me.cmdInterrompi.Text = "Interrompi trasm."
        Me.cmdInterrompi.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdInterrompi.UseVisualStyleBackColor = False
        Me.cmdInterrompi.Visible = False
        '
        'cmdTrasmetti
        '
        Me.cmdTrasmetti.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdTrasmetti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdTrasmetti.Location = New System.Drawing.Point(610, 314)
        Me.cmdTrasmetti.Name = "cmdTrasmetti"
        Me.cmdTrasmetti.Size = New System.Drawing.Size(138, 54)
        Me.cmdTrasmetti.TabIndex = 39
        Me.cmdTrasmetti.Text = "Trasmetti Articoli alla cassa"
        Me.cmdTrasmetti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTrasmetti.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdTrasmetti.UseVisualStyleBackColor = False
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.ArticoliEspBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem1
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5, Me.NuovoToolStripButton, Me.ApriToolStripButton, Me.SalvaToolStripButton, Me.ToolStripSaveAs, Me.toolStripSeparator, Me.TagliaToolStripButton, Me.CopiaToolStripButton, Me.IncollaToolStripButton, Me.tsbElimina, Me.ToolStripButton2, Me.toolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.tsbImportaDB, Me.tsbEliminaTuttiArticoli, Me.ToolStripSeparator3, Me.ToolStripButton1})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem1
        Me.BindingNavigator1.Size = New System.Drawing.Size(757, 25)
        Me.BindingNavigator1.TabIndex = 53
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(34, 22)
        Me.BindingNavigatorCountItem1.Text = "di {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Numero totale di elementi"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Sposta in prima posizione"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Sposta indietro"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Posizione"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Sposta avanti"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Sposta in ultima posizione"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'NuovoToolStripButton
        '
        Me.NuovoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NuovoToolStripButton.Image = CType(resources.GetObject("NuovoToolStripButton.Image"), System.Drawing.Image)
        Me.NuovoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NuovoToolStripButton.Name = "NuovoToolStripButton"
        Me.NuovoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NuovoToolStripButton.Text = "&Nuovo"
        '
        'ApriToolStripButton
        '
        Me.ApriToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ApriToolStripButton.Image = CType(resources.GetObject("ApriToolStripButton.Image"), System.Drawing.Image)
        Me.ApriToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ApriToolStripButton.Name = "ApriToolStripButton"
        Me.ApriToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ApriToolStripButton.Text = "&Apri"
        '
        'SalvaToolStripButton
        '
        Me.SalvaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SalvaToolStripButton.Image = CType(resources.GetObject("SalvaToolStripButton.Image"), System.Drawing.Image)
        Me.SalvaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalvaToolStripButton.Name = "SalvaToolStripButton"
        Me.SalvaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SalvaToolStripButton.Text = "&Salva"
        '
        'ToolStripSaveAs
        '
        Me.ToolStripSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSaveAs.Image = CType(resources.GetObject("ToolStripSaveAs.Image"), System.Drawing.Image)
        Me.ToolStripSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSaveAs.Name = "ToolStripSaveAs"
        Me.ToolStripSaveAs.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripSaveAs.Text = "ToolStripButton2"
        Me.ToolStripSaveAs.ToolTipText = "Salva con Nome"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'TagliaToolStripButton
        '
        Me.TagliaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TagliaToolStripButton.Image = CType(resources.GetObject("TagliaToolStripButton.Image"), System.Drawing.Image)
        Me.TagliaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TagliaToolStripButton.Name = "TagliaToolStripButton"
        Me.TagliaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.TagliaToolStripButton.Text = "&Taglia"
        Me.TagliaToolStripButton.Visible = False
        '
        'CopiaToolStripButton
        '
        Me.CopiaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopiaToolStripButton.Image = CType(resources.GetObject("CopiaToolStripButton.Image"), System.Drawing.Image)
        Me.CopiaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopiaToolStripButton.Name = "CopiaToolStripButton"
        Me.CopiaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopiaToolStripButton.Text = "&Copia"
        Me.CopiaToolStripButton.Visible = False
        '
        'IncollaToolStripButton
        '
        Me.IncollaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IncollaToolStripButton.Image = CType(resources.GetObject("IncollaToolStripButton.Image"), System.Drawing.Image)
        Me.IncollaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IncollaToolStripButton.Name = "IncollaToolStripButton"
        Me.IncollaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.IncollaToolStripButton.Text = "&Incolla"
        Me.IncollaToolStripButton.Visible = False
        '
        'tsbElimina
        '
        Me.tsbElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbElimina.Image = CType(resources.GetObject("tsbElimina.Image"), System.Drawing.Image)
        Me.tsbElimina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbElimina.Name = "tsbElimina"
        Me.tsbElimina.Size = New System.Drawing.Size(23, 22)
        Me.tsbElimina.Text = "Elimina"
        Me.tsbElimina.ToolTipText = "Elimina articolo"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Inserimento tramite lettore codici a barre"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Cerca Articolo tramite lettore codici a barre"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbImportaDB
        '
        Me.tsbImportaDB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImportaDB.Image = CType(resources.GetObject("tsbImportaDB.Image"), System.Drawing.Image)
        Me.tsbImportaDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImportaDB.Name = "tsbImportaDB"
        Me.tsbImportaDB.Size = New System.Drawing.Size(23, 22)
        Me.tsbImportaDB.Text = "ToolStripButton4"
        Me.tsbImportaDB.ToolTipText = "Importa dati da DB access"
        Me.tsbImportaDB.Visible = False
        '
        'tsbEliminaTuttiArticoli
        '
        Me.tsbEliminaTuttiArticoli.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEliminaTuttiArticoli.Image = CType(resources.GetObject("tsbEliminaTuttiArticoli.Image"), System.Drawing.Image)
        Me.tsbEliminaTuttiArticoli.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminaTuttiArticoli.Name = "tsbEliminaTuttiArticoli"
        Me.tsbEliminaTuttiArticoli.Size = New System.Drawing.Size(23, 22)
        Me.tsbEliminaTuttiArticoli.Text = "ToolStripButton4"
        Me.tsbEliminaTuttiArticoli.ToolTipText = "Elimina tutti gli articoli nella cassa"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Uscita dalla configurazione articoli"
        '
        'chkScannerAbilitato
        '
        Me.chkScannerAbilitato.AutoSize = True
        Me.chkScannerAbilitato.Location = New System.Drawing.Point(615, 489)
        Me.chkScannerAbilitato.Name = "chkScannerAbilitato"
        Me.chkScannerAbilitato.Size = New System.Drawing.Size(105, 17)
        Me.chkScannerAbilitato.TabIndex = 54
        Me.chkScannerAbilitato.Text = "Scanner abilitato"
        Me.chkScannerAbilitato.UseVisualStyleBackColor = True
        '
        'INCROCIODataGridViewTextBoxColumn
        '
        Me.INCROCIODataGridViewTextBoxColumn.Name = "INCROCIODataGridViewTextBoxColumn"
        '
        'REPARTODataGridViewTextBoxColumn
        '
        Me.REPARTODataGridViewTextBoxColumn.Name = "REPARTODataGridViewTextBoxColumn"
        '
        'SubRepartoDataGridViewTextBoxColumn
        '
        Me.SubRepartoDataGridViewTextBoxColumn.Name = "SubRepartoDataGridViewTextBoxColumn"
        '
        'PRZVNDDataGridViewTextBoxColumn
        '
        Me.PRZVNDDataGridViewTextBoxColumn.Name = "PRZVNDDataGridViewTextBoxColumn"
        '
        'EANCODEDataGridViewTextBoxColumn
        '
        Me.EANCODEDataGridViewTextBoxColumn.Name = "EANCODEDataGridViewTextBoxColumn"
        '
        'INCROCIODataGridViewTextBoxColumn1
        '
        Me.INCROCIODataGridViewTextBoxColumn1.Name = "INCROCIODataGridViewTextBoxColumn1"
        '
        'dgArtPro
        '
        Me.dgArtPro.AutoGenerateColumns = False
        Me.dgArtPro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArtPro.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INCROCIODataGridViewTextBoxColumn2, Me.REPARTODataGridViewTextBoxColumn1, Me.DESCASDataGridViewTextBoxColumn, Me.PRZVNDDataGridViewTextBoxColumn1})
        Me.dgArtPro.DataSource = Me.ARTPROBindingSource1
        Me.dgArtPro.Location = New System.Drawing.Point(39, 179)
        Me.dgArtPro.Name = "dgArtPro"
        Me.dgArtPro.Size = New System.Drawing.Size(457, 77)
        Me.dgArtPro.TabIndex = 55
        Me.dgArtPro.Visible = False
        '
        'INCROCIODataGridViewTextBoxColumn2
        '
        Me.INCROCIODataGridViewTextBoxColumn2.DataPropertyName = "INCROCIO"
        Me.INCROCIODataGridViewTextBoxColumn2.HeaderText = "INCROCIO"
        Me.INCROCIODataGridViewTextBoxColumn2.Name = "INCROCIODataGridViewTextBoxColumn2"
        '
        'REPARTODataGridViewTextBoxColumn1
        '
        Me.REPARTODataGridViewTextBoxColumn1.DataPropertyName = "REPARTO"
        Me.REPARTODataGridViewTextBoxColumn1.HeaderText = "REPARTO"
        Me.REPARTODataGridViewTextBoxColumn1.Name = "REPARTODataGridViewTextBoxColumn1"
        '
        'DESCASDataGridViewTextBoxColumn
        '
        Me.DESCASDataGridViewTextBoxColumn.DataPropertyName = "DESCAS"
        Me.DESCASDataGridViewTextBoxColumn.HeaderText = "DESCAS"
        Me.DESCASDataGridViewTextBoxColumn.Name = "DESCASDataGridViewTextBoxColumn"
        '
        'PRZVNDDataGridViewTextBoxColumn1
        '
        Me.PRZVNDDataGridViewTextBoxColumn1.DataPropertyName = "PRZVND"
        Me.PRZVNDDataGridViewTextBoxColumn1.HeaderText = "PRZVND"
        Me.PRZVNDDataGridViewTextBoxColumn1.Name = "PRZVNDDataGridViewTextBoxColumn1"
        '
        'ARTPROBindingSource1
        '
        Me.ARTPROBindingSource1.DataMember = "ARTPRO"
        Me.ARTPROBindingSource1.DataSource = Me.DbDataSet
        '
        'DbDataSet
        '
        Me.DbDataSet.DataSetName = "dbDataSet"
        Me.DbDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgIncroci
        '
        Me.dgIncroci.AutoGenerateColumns = False
        Me.dgIncroci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIncroci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EANCODEDataGridViewTextBoxColumn1, Me.INCROCIODataGridViewTextBoxColumn3})
        Me.dgIncroci.DataSource = Me.INCROCIBindingSource1
        Me.dgIncroci.Location = New System.Drawing.Point(63, 285)
        Me.dgIncroci.Name = "dgIncroci"
        Me.dgIncroci.Size = New System.Drawing.Size(255, 74)
        Me.dgIncroci.TabIndex = 56
        Me.dgIncroci.Visible = False
        '
        'EANCODEDataGridViewTextBoxColumn1
        '
        Me.EANCODEDataGridViewTextBoxColumn1.DataPropertyName = "EAN_CODE"
        Me.EANCODEDataGridViewTextBoxColumn1.HeaderText = "EAN_CODE"
        Me.EANCODEDataGridViewTextBoxColumn1.Name = "EANCODEDataGridViewTextBoxColumn1"
        '
        'INCROCIODataGridViewTextBoxColumn3
        '
        Me.INCROCIODataGridViewTextBoxColumn3.DataPropertyName = "INCROCIO"
        Me.INCROCIODataGridViewTextBoxColumn3.HeaderText = "INCROCIO"
        Me.INCROCIODataGridViewTextBoxColumn3.Name = "INCROCIODataGridViewTextBoxColumn3"
        '
        'INCROCIBindingSource1
        '
        Me.INCROCIBindingSource1.DataMember = "INCROCI"
        Me.INCROCIBindingSource1.DataSource = Me.DbDataSet
        '
        'ARTPROTableAdapter
        '
        Me.ARTPROTableAdapter.ClearBeforeFill = True
        '
        'INCROCITableAdapter
        '
        Me.INCROCITableAdapter.ClearBeforeFill = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTutti)
        Me.GroupBox1.Controls.Add(Me.chkModificati)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(610, 237)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(137, 71)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modalità Trasmissione"
        '
        'chkTutti
        '
        Me.chkTutti.AutoSize = True
        Me.chkTutti.Checked = True
        Me.chkTutti.Location = New System.Drawing.Point(6, 42)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(46, 17)
        Me.chkTutti.TabIndex = 1
        Me.chkTutti.TabStop = True
        Me.chkTutti.Text = "Tutti"
        Me.chkTutti.UseVisualStyleBackColor = True
        '
        'chkModificati
        '
        Me.chkModificati.AutoSize = True
        Me.chkModificati.Location = New System.Drawing.Point(6, 19)
        Me.chkModificati.Name = "chkModificati"
        Me.chkModificati.Size = New System.Drawing.Size(127, 17)
        Me.chkModificati.TabIndex = 0
        Me.chkModificati.Text = "Solo Articoli modificati"
        Me.chkModificati.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkAzzera)
        Me.GroupBox2.Controls.Add(Me.chkRxMovimentati)
        Me.GroupBox2.Controls.Add(Me.chkRxTutto)
        Me.GroupBox2.Controls.Add(Me.chkRxConfig)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(607, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(139, 118)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modalità Ricezione"
        '
        'chkAzzera
        '
        Me.chkAzzera.AutoSize = True
        Me.chkAzzera.Location = New System.Drawing.Point(6, 95)
        Me.chkAzzera.Name = "chkAzzera"
        Me.chkAzzera.Size = New System.Drawing.Size(83, 17)
        Me.chkAzzera.TabIndex = 4
        Me.chkAzzera.Text = "Azzera totali"
        Me.chkAzzera.UseVisualStyleBackColor = True
        '
        'chkRxMovimentati
        '
        Me.chkRxMovimentati.Location = New System.Drawing.Point(6, 65)
        Me.chkRxMovimentati.Name = "chkRxMovimentati"
        Me.chkRxMovimentati.Size = New System.Drawing.Size(119, 26)
        Me.chkRxMovimentati.TabIndex = 3
        Me.chkRxMovimentati.Text = "Solo Movimentati"
        Me.chkRxMovimentati.UseVisualStyleBackColor = True
        '
        'chkRxTutto
        '
        Me.chkRxTutto.AutoSize = True
        Me.chkRxTutto.Checked = True
        Me.chkRxTutto.Location = New System.Drawing.Point(6, 19)
        Me.chkRxTutto.Name = "chkRxTutto"
        Me.chkRxTutto.Size = New System.Drawing.Size(50, 17)
        Me.chkRxTutto.TabIndex = 2
        Me.chkRxTutto.TabStop = True
        Me.chkRxTutto.Text = "Tutto"
        Me.chkRxTutto.UseVisualStyleBackColor = True
        '
        'chkRxConfig
        '
        Me.chkRxConfig.AutoSize = True
        Me.chkRxConfig.Location = New System.Drawing.Point(6, 42)
        Me.chkRxConfig.Name = "chkRxConfig"
        Me.chkRxConfig.Size = New System.Drawing.Size(119, 17)
        Me.chkRxConfig.TabIndex = 0
        Me.chkRxConfig.Text = "Solo Configurazione"
        Me.chkRxConfig.UseVisualStyleBackColor = True
        '
        'txtAppo
        '
        Me.txtAppo.Location = New System.Drawing.Point(607, 386)
        Me.txtAppo.Name = "txtAppo"
        Me.txtAppo.Size = New System.Drawing.Size(70, 20)
        Me.txtAppo.TabIndex = 59
        Me.txtAppo.Visible = False
        '
        'frmArticoliEsp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(757, 542)
        Me.Controls.Add(Me.txtAppo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdTrasmetti)
        Me.Controls.Add(Me.dgArticoli)
        Me.Controls.Add(Me.dgIncroci)
        Me.Controls.Add(Me.dgArtPro)
        Me.Controls.Add(Me.chkScannerAbilitato)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.stsBarra)
        Me.Controls.Add(Me.cmdRicevi)
        Me.Controls.Add(Me.lblRecordTX)
        Me.Controls.Add(Me.cmdInterrompi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmArticoliEsp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articoli"
        CType(Me.dgArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliEspBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsBarra.ResumeLayout(False)
        Me.stsBarra.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.ARTPROBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INCROCIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgArtPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ARTPROBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgIncroci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INCROCIBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArticoliEspBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmdTrasmetti As System.Windows.Forms.Button
    Friend WithEvents openFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdInterrompi As System.Windows.Forms.Button
    Friend WithEvents lblRecordTX As System.Windows.Forms.Label
    Friend WithEvents cmdRicevi As System.Windows.Forms.Button
    Friend WithEvents saveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tmrScanner As System.Windows.Forms.Timer
    Friend WithEvents stsBarra As System.Windows.Forms.StatusStrip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblStatoInserimento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NuovoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ApriToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SalvaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TagliaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopiaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IncollaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbElimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImportaDB As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblStatoScanner As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chkScannerAbilitato As System.Windows.Forms.CheckBox
    Friend WithEvents DbDataSet As BelveTo.dbDataSet
    Friend WithEvents ARTPROBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ARTPROTableAdapter As BelveTo.dbDataSetTableAdapters.ARTPROTableAdapter
    Friend WithEvents INCROCIODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REPARTODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubRepartoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRZVNDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INCROCIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents INCROCITableAdapter As BelveTo.dbDataSetTableAdapters.INCROCITableAdapter
    Friend WithEvents EANCODEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INCROCIODataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgArtPro As System.Windows.Forms.DataGridView
    Friend WithEvents INCROCIODataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REPARTODataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCASDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRZVNDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ARTPROBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents dgIncroci As System.Windows.Forms.DataGridView
    Friend WithEvents EANCODEDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INCROCIODataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INCROCIBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTutti As System.Windows.Forms.RadioButton
    Friend WithEvents chkModificati As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRxConfig As System.Windows.Forms.RadioButton
    Friend WithEvents chkRxTutto As System.Windows.Forms.RadioButton
    Friend WithEvents chkRxMovimentati As System.Windows.Forms.RadioButton
    Friend WithEvents tsbEliminaTuttiArticoli As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgArticoli As System.Windows.Forms.DataGridView
    Friend WithEvents chkAzzera As System.Windows.Forms.CheckBox
    Friend WithEvents txtAppo As System.Windows.Forms.TextBox
    Friend WithEvents Indice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Abilitato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reparto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Totale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantita As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoppiaAltezza As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
