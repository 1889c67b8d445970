<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFattura
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTipoStampante = New System.Windows.Forms.Label()
        Me.txtTipoStampante = New System.Windows.Forms.TextBox()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.numNumero = New System.Windows.Forms.NumericUpDown()
        Me.lblNumAlfa = New System.Windows.Forms.Label()
        Me.txtNumAlfa = New System.Windows.Forms.TextBox()
        Me.grpFattura = New System.Windows.Forms.GroupBox()
        Me.chkFatStampaIntestazione = New System.Windows.Forms.CheckBox()
        Me.chkFatDoppiaCopia = New System.Windows.Forms.CheckBox()
        Me.chkFatRichiestaFruitore = New System.Windows.Forms.CheckBox()
        Me.lblFatIniHeader = New System.Windows.Forms.Label()
        Me.numFatIniHeader = New System.Windows.Forms.NumericUpDown()
        Me.lblFatIniCliente = New System.Windows.Forms.Label()
        Me.numFatIniCliente = New System.Windows.Forms.NumericUpDown()
        Me.lblFatIniData = New System.Windows.Forms.Label()
        Me.numFatIniData = New System.Windows.Forms.NumericUpDown()
        Me.lblFatIniItem = New System.Windows.Forms.Label()
        Me.numFatIniItem = New System.Windows.Forms.NumericUpDown()
        Me.lblFatFineItem = New System.Windows.Forms.Label()
        Me.numFatFineItem = New System.Windows.Forms.NumericUpDown()
        Me.lblFatIniDetIva = New System.Windows.Forms.Label()
        Me.numFatIniDetIva = New System.Windows.Forms.NumericUpDown()
        Me.grpRicevuta = New System.Windows.Forms.GroupBox()
        Me.chkRicStampaIntestazione = New System.Windows.Forms.CheckBox()
        Me.chkRicDoppiaCopia = New System.Windows.Forms.CheckBox()
        Me.lblRicIniHeader = New System.Windows.Forms.Label()
        Me.numRicIniHeader = New System.Windows.Forms.NumericUpDown()
        Me.lblRicIniItem = New System.Windows.Forms.Label()
        Me.numRicIniItem = New System.Windows.Forms.NumericUpDown()
        Me.lblRicFineItem = New System.Windows.Forms.Label()
        Me.numRicFineItem = New System.Windows.Forms.NumericUpDown()
        Me.lblRicIniDetIva = New System.Windows.Forms.Label()
        Me.numRicIniDetIva = New System.Windows.Forms.NumericUpDown()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.grpFattura.SuspendLayout()
        Me.grpRicevuta.SuspendLayout()
        CType(Me.numNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatIniHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatIniCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatIniData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatIniItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatFineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatIniDetIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRicIniHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRicIniItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRicFineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRicIniDetIva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTipoStampante
        '
        Me.lblTipoStampante.AutoSize = True
        Me.lblTipoStampante.Location = New System.Drawing.Point(12, 15)
        Me.lblTipoStampante.Name = "lblTipoStampante"
        Me.lblTipoStampante.Size = New System.Drawing.Size(118, 13)
        Me.lblTipoStampante.TabIndex = 0
        Me.lblTipoStampante.Text = "Tipo stampante esterna"
        '
        'txtTipoStampante
        '
        Me.txtTipoStampante.Location = New System.Drawing.Point(170, 12)
        Me.txtTipoStampante.Name = "txtTipoStampante"
        Me.txtTipoStampante.Size = New System.Drawing.Size(60, 20)
        Me.txtTipoStampante.TabIndex = 1
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.Location = New System.Drawing.Point(12, 41)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(80, 13)
        Me.lblNumero.TabIndex = 2
        Me.lblNumero.Text = "Numero fattura"
        '
        'numNumero
        '
        Me.numNumero.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numNumero.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.numNumero.Location = New System.Drawing.Point(170, 39)
        Me.numNumero.Name = "numNumero"
        Me.numNumero.Size = New System.Drawing.Size(90, 20)
        Me.numNumero.TabIndex = 3
        '
        'lblNumAlfa
        '
        Me.lblNumAlfa.AutoSize = True
        Me.lblNumAlfa.Location = New System.Drawing.Point(12, 67)
        Me.lblNumAlfa.Name = "lblNumAlfa"
        Me.lblNumAlfa.Size = New System.Drawing.Size(103, 13)
        Me.lblNumAlfa.TabIndex = 4
        Me.lblNumAlfa.Text = "Lettera numerazione"
        '
        'txtNumAlfa
        '
        Me.txtNumAlfa.Location = New System.Drawing.Point(170, 64)
        Me.txtNumAlfa.MaxLength = 1
        Me.txtNumAlfa.Name = "txtNumAlfa"
        Me.txtNumAlfa.Size = New System.Drawing.Size(30, 20)
        Me.txtNumAlfa.TabIndex = 5
        '
        'grpFattura
        '
        Me.grpFattura.Controls.Add(Me.chkFatStampaIntestazione)
        Me.grpFattura.Controls.Add(Me.chkFatDoppiaCopia)
        Me.grpFattura.Controls.Add(Me.chkFatRichiestaFruitore)
        Me.grpFattura.Controls.Add(Me.lblFatIniHeader)
        Me.grpFattura.Controls.Add(Me.numFatIniHeader)
        Me.grpFattura.Controls.Add(Me.lblFatIniCliente)
        Me.grpFattura.Controls.Add(Me.numFatIniCliente)
        Me.grpFattura.Controls.Add(Me.lblFatIniData)
        Me.grpFattura.Controls.Add(Me.numFatIniData)
        Me.grpFattura.Controls.Add(Me.lblFatIniItem)
        Me.grpFattura.Controls.Add(Me.numFatIniItem)
        Me.grpFattura.Controls.Add(Me.lblFatFineItem)
        Me.grpFattura.Controls.Add(Me.numFatFineItem)
        Me.grpFattura.Controls.Add(Me.lblFatIniDetIva)
        Me.grpFattura.Controls.Add(Me.numFatIniDetIva)
        Me.grpFattura.Location = New System.Drawing.Point(12, 95)
        Me.grpFattura.Name = "grpFattura"
        Me.grpFattura.Size = New System.Drawing.Size(300, 256)
        Me.grpFattura.TabIndex = 6
        Me.grpFattura.TabStop = False
        Me.grpFattura.Text = "Fattura"
        '
        'chkFatStampaIntestazione
        '
        Me.chkFatStampaIntestazione.AutoSize = True
        Me.chkFatStampaIntestazione.Location = New System.Drawing.Point(15, 20)
        Me.chkFatStampaIntestazione.Name = "chkFatStampaIntestazione"
        Me.chkFatStampaIntestazione.Size = New System.Drawing.Size(119, 17)
        Me.chkFatStampaIntestazione.TabIndex = 0
        Me.chkFatStampaIntestazione.Text = "Stampa intestazione"
        Me.chkFatStampaIntestazione.UseVisualStyleBackColor = True
        '
        'chkFatDoppiaCopia
        '
        Me.chkFatDoppiaCopia.AutoSize = True
        Me.chkFatDoppiaCopia.Location = New System.Drawing.Point(15, 43)
        Me.chkFatDoppiaCopia.Name = "chkFatDoppiaCopia"
        Me.chkFatDoppiaCopia.Size = New System.Drawing.Size(86, 17)
        Me.chkFatDoppiaCopia.TabIndex = 1
        Me.chkFatDoppiaCopia.Text = "Doppia copia"
        Me.chkFatDoppiaCopia.UseVisualStyleBackColor = True
        '
        'chkFatRichiestaFruitore
        '
        Me.chkFatRichiestaFruitore.AutoSize = True
        Me.chkFatRichiestaFruitore.Location = New System.Drawing.Point(15, 66)
        Me.chkFatRichiestaFruitore.Name = "chkFatRichiestaFruitore"
        Me.chkFatRichiestaFruitore.Size = New System.Drawing.Size(111, 17)
        Me.chkFatRichiestaFruitore.TabIndex = 2
        Me.chkFatRichiestaFruitore.Text = "Richiesta fruitore"
        Me.chkFatRichiestaFruitore.UseVisualStyleBackColor = True
        '
        'lblFatIniHeader
        '
        Me.lblFatIniHeader.AutoSize = True
        Me.lblFatIniHeader.Location = New System.Drawing.Point(15, 95)
        Me.lblFatIniHeader.Name = "lblFatIniHeader"
        Me.lblFatIniHeader.Size = New System.Drawing.Size(124, 13)
        Me.lblFatIniHeader.TabIndex = 3
        Me.lblFatIniHeader.Text = "Riga inizio intestazione"
        '
        'numFatIniHeader
        '
        Me.numFatIniHeader.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatIniHeader.Location = New System.Drawing.Point(200, 93)
        Me.numFatIniHeader.Name = "numFatIniHeader"
        Me.numFatIniHeader.Size = New System.Drawing.Size(60, 20)
        Me.numFatIniHeader.TabIndex = 4
        '
        'lblFatIniCliente
        '
        Me.lblFatIniCliente.AutoSize = True
        Me.lblFatIniCliente.Location = New System.Drawing.Point(15, 121)
        Me.lblFatIniCliente.Name = "lblFatIniCliente"
        Me.lblFatIniCliente.Size = New System.Drawing.Size(60, 13)
        Me.lblFatIniCliente.TabIndex = 5
        Me.lblFatIniCliente.Text = "Riga cliente"
        '
        'numFatIniCliente
        '
        Me.numFatIniCliente.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatIniCliente.Location = New System.Drawing.Point(200, 119)
        Me.numFatIniCliente.Name = "numFatIniCliente"
        Me.numFatIniCliente.Size = New System.Drawing.Size(60, 20)
        Me.numFatIniCliente.TabIndex = 6
        '
        'lblFatIniData
        '
        Me.lblFatIniData.AutoSize = True
        Me.lblFatIniData.Location = New System.Drawing.Point(15, 147)
        Me.lblFatIniData.Name = "lblFatIniData"
        Me.lblFatIniData.Size = New System.Drawing.Size(52, 13)
        Me.lblFatIniData.TabIndex = 7
        Me.lblFatIniData.Text = "Riga data"
        '
        'numFatIniData
        '
        Me.numFatIniData.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatIniData.Location = New System.Drawing.Point(200, 145)
        Me.numFatIniData.Name = "numFatIniData"
        Me.numFatIniData.Size = New System.Drawing.Size(60, 20)
        Me.numFatIniData.TabIndex = 8
        '
        'lblFatIniItem
        '
        Me.lblFatIniItem.AutoSize = True
        Me.lblFatIniItem.Location = New System.Drawing.Point(15, 173)
        Me.lblFatIniItem.Name = "lblFatIniItem"
        Me.lblFatIniItem.Size = New System.Drawing.Size(100, 13)
        Me.lblFatIniItem.TabIndex = 9
        Me.lblFatIniItem.Text = "Riga inizio articoli"
        '
        'numFatIniItem
        '
        Me.numFatIniItem.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatIniItem.Location = New System.Drawing.Point(200, 171)
        Me.numFatIniItem.Name = "numFatIniItem"
        Me.numFatIniItem.Size = New System.Drawing.Size(60, 20)
        Me.numFatIniItem.TabIndex = 10
        '
        'lblFatFineItem
        '
        Me.lblFatFineItem.AutoSize = True
        Me.lblFatFineItem.Location = New System.Drawing.Point(15, 199)
        Me.lblFatFineItem.Name = "lblFatFineItem"
        Me.lblFatFineItem.Size = New System.Drawing.Size(91, 13)
        Me.lblFatFineItem.TabIndex = 11
        Me.lblFatFineItem.Text = "Riga fine articoli"
        '
        'numFatFineItem
        '
        Me.numFatFineItem.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatFineItem.Location = New System.Drawing.Point(200, 197)
        Me.numFatFineItem.Name = "numFatFineItem"
        Me.numFatFineItem.Size = New System.Drawing.Size(60, 20)
        Me.numFatFineItem.TabIndex = 12
        '
        'lblFatIniDetIva
        '
        Me.lblFatIniDetIva.AutoSize = True
        Me.lblFatIniDetIva.Location = New System.Drawing.Point(15, 225)
        Me.lblFatIniDetIva.Name = "lblFatIniDetIva"
        Me.lblFatIniDetIva.Size = New System.Drawing.Size(107, 13)
        Me.lblFatIniDetIva.TabIndex = 13
        Me.lblFatIniDetIva.Text = "Riga dettaglio IVA"
        '
        'numFatIniDetIva
        '
        Me.numFatIniDetIva.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numFatIniDetIva.Location = New System.Drawing.Point(200, 223)
        Me.numFatIniDetIva.Name = "numFatIniDetIva"
        Me.numFatIniDetIva.Size = New System.Drawing.Size(60, 20)
        Me.numFatIniDetIva.TabIndex = 14
        '
        'grpRicevuta
        '
        Me.grpRicevuta.Controls.Add(Me.chkRicStampaIntestazione)
        Me.grpRicevuta.Controls.Add(Me.chkRicDoppiaCopia)
        Me.grpRicevuta.Controls.Add(Me.lblRicIniHeader)
        Me.grpRicevuta.Controls.Add(Me.numRicIniHeader)
        Me.grpRicevuta.Controls.Add(Me.lblRicIniItem)
        Me.grpRicevuta.Controls.Add(Me.numRicIniItem)
        Me.grpRicevuta.Controls.Add(Me.lblRicFineItem)
        Me.grpRicevuta.Controls.Add(Me.numRicFineItem)
        Me.grpRicevuta.Controls.Add(Me.lblRicIniDetIva)
        Me.grpRicevuta.Controls.Add(Me.numRicIniDetIva)
        Me.grpRicevuta.Location = New System.Drawing.Point(320, 95)
        Me.grpRicevuta.Name = "grpRicevuta"
        Me.grpRicevuta.Size = New System.Drawing.Size(300, 256)
        Me.grpRicevuta.TabIndex = 7
        Me.grpRicevuta.TabStop = False
        Me.grpRicevuta.Text = "Ricevuta fiscale"
        '
        'chkRicStampaIntestazione
        '
        Me.chkRicStampaIntestazione.AutoSize = True
        Me.chkRicStampaIntestazione.Location = New System.Drawing.Point(15, 20)
        Me.chkRicStampaIntestazione.Name = "chkRicStampaIntestazione"
        Me.chkRicStampaIntestazione.Size = New System.Drawing.Size(119, 17)
        Me.chkRicStampaIntestazione.TabIndex = 0
        Me.chkRicStampaIntestazione.Text = "Stampa intestazione"
        Me.chkRicStampaIntestazione.UseVisualStyleBackColor = True
        '
        'chkRicDoppiaCopia
        '
        Me.chkRicDoppiaCopia.AutoSize = True
        Me.chkRicDoppiaCopia.Location = New System.Drawing.Point(15, 43)
        Me.chkRicDoppiaCopia.Name = "chkRicDoppiaCopia"
        Me.chkRicDoppiaCopia.Size = New System.Drawing.Size(86, 17)
        Me.chkRicDoppiaCopia.TabIndex = 1
        Me.chkRicDoppiaCopia.Text = "Doppia copia"
        Me.chkRicDoppiaCopia.UseVisualStyleBackColor = True
        '
        'lblRicIniHeader
        '
        Me.lblRicIniHeader.AutoSize = True
        Me.lblRicIniHeader.Location = New System.Drawing.Point(15, 95)
        Me.lblRicIniHeader.Name = "lblRicIniHeader"
        Me.lblRicIniHeader.Size = New System.Drawing.Size(124, 13)
        Me.lblRicIniHeader.TabIndex = 2
        Me.lblRicIniHeader.Text = "Riga inizio intestazione"
        '
        'numRicIniHeader
        '
        Me.numRicIniHeader.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numRicIniHeader.Location = New System.Drawing.Point(200, 93)
        Me.numRicIniHeader.Name = "numRicIniHeader"
        Me.numRicIniHeader.Size = New System.Drawing.Size(60, 20)
        Me.numRicIniHeader.TabIndex = 3
        '
        'lblRicIniItem
        '
        Me.lblRicIniItem.AutoSize = True
        Me.lblRicIniItem.Location = New System.Drawing.Point(15, 121)
        Me.lblRicIniItem.Name = "lblRicIniItem"
        Me.lblRicIniItem.Size = New System.Drawing.Size(100, 13)
        Me.lblRicIniItem.TabIndex = 4
        Me.lblRicIniItem.Text = "Riga inizio articoli"
        '
        'numRicIniItem
        '
        Me.numRicIniItem.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numRicIniItem.Location = New System.Drawing.Point(200, 119)
        Me.numRicIniItem.Name = "numRicIniItem"
        Me.numRicIniItem.Size = New System.Drawing.Size(60, 20)
        Me.numRicIniItem.TabIndex = 5
        '
        'lblRicFineItem
        '
        Me.lblRicFineItem.AutoSize = True
        Me.lblRicFineItem.Location = New System.Drawing.Point(15, 147)
        Me.lblRicFineItem.Name = "lblRicFineItem"
        Me.lblRicFineItem.Size = New System.Drawing.Size(91, 13)
        Me.lblRicFineItem.TabIndex = 6
        Me.lblRicFineItem.Text = "Riga fine articoli"
        '
        'numRicFineItem
        '
        Me.numRicFineItem.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numRicFineItem.Location = New System.Drawing.Point(200, 145)
        Me.numRicFineItem.Name = "numRicFineItem"
        Me.numRicFineItem.Size = New System.Drawing.Size(60, 20)
        Me.numRicFineItem.TabIndex = 7
        '
        'lblRicIniDetIva
        '
        Me.lblRicIniDetIva.AutoSize = True
        Me.lblRicIniDetIva.Location = New System.Drawing.Point(15, 173)
        Me.lblRicIniDetIva.Name = "lblRicIniDetIva"
        Me.lblRicIniDetIva.Size = New System.Drawing.Size(107, 13)
        Me.lblRicIniDetIva.TabIndex = 8
        Me.lblRicIniDetIva.Text = "Riga dettaglio IVA"
        '
        'numRicIniDetIva
        '
        Me.numRicIniDetIva.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numRicIniDetIva.Location = New System.Drawing.Point(200, 171)
        Me.numRicIniDetIva.Name = "numRicIniDetIva"
        Me.numRicIniDetIva.Size = New System.Drawing.Size(60, 20)
        Me.numRicIniDetIva.TabIndex = 9
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(12, 362)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(100, 28)
        Me.cmdSalva.TabIndex = 8
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'frmFattura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 402)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.grpRicevuta)
        Me.Controls.Add(Me.grpFattura)
        Me.Controls.Add(Me.txtNumAlfa)
        Me.Controls.Add(Me.lblNumAlfa)
        Me.Controls.Add(Me.numNumero)
        Me.Controls.Add(Me.lblNumero)
        Me.Controls.Add(Me.txtTipoStampante)
        Me.Controls.Add(Me.lblTipoStampante)
        Me.Name = "frmFattura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica fattura e ricevuta"
        Me.grpFattura.ResumeLayout(False)
        Me.grpFattura.PerformLayout()
        Me.grpRicevuta.ResumeLayout(False)
        Me.grpRicevuta.PerformLayout()
        CType(Me.numNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatIniHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatIniCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatIniData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatIniItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatFineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatIniDetIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRicIniHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRicIniItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRicFineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRicIniDetIva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTipoStampante As System.Windows.Forms.Label
    Friend WithEvents txtTipoStampante As System.Windows.Forms.TextBox
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents numNumero As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNumAlfa As System.Windows.Forms.Label
    Friend WithEvents txtNumAlfa As System.Windows.Forms.TextBox
    Friend WithEvents grpFattura As System.Windows.Forms.GroupBox
    Friend WithEvents chkFatStampaIntestazione As System.Windows.Forms.CheckBox
    Friend WithEvents chkFatDoppiaCopia As System.Windows.Forms.CheckBox
    Friend WithEvents chkFatRichiestaFruitore As System.Windows.Forms.CheckBox
    Friend WithEvents lblFatIniHeader As System.Windows.Forms.Label
    Friend WithEvents numFatIniHeader As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFatIniCliente As System.Windows.Forms.Label
    Friend WithEvents numFatIniCliente As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFatIniData As System.Windows.Forms.Label
    Friend WithEvents numFatIniData As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFatIniItem As System.Windows.Forms.Label
    Friend WithEvents numFatIniItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFatFineItem As System.Windows.Forms.Label
    Friend WithEvents numFatFineItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFatIniDetIva As System.Windows.Forms.Label
    Friend WithEvents numFatIniDetIva As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpRicevuta As System.Windows.Forms.GroupBox
    Friend WithEvents chkRicStampaIntestazione As System.Windows.Forms.CheckBox
    Friend WithEvents chkRicDoppiaCopia As System.Windows.Forms.CheckBox
    Friend WithEvents lblRicIniHeader As System.Windows.Forms.Label
    Friend WithEvents numRicIniHeader As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRicIniItem As System.Windows.Forms.Label
    Friend WithEvents numRicIniItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRicFineItem As System.Windows.Forms.Label
    Friend WithEvents numRicFineItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRicIniDetIva As System.Windows.Forms.Label
    Friend WithEvents numRicIniDetIva As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
End Class
