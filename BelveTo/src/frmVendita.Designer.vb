<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVendita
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodice = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPezzi = New System.Windows.Forms.TextBox()
        Me.cmdAggiungi = New System.Windows.Forms.Button()
        Me.dgScontrino = New System.Windows.Forms.DataGridView()
        Me.CodiceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PezziColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitarioColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotale = New System.Windows.Forms.Label()
        Me.cmdVendi = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.lblStato = New System.Windows.Forms.Label()
        Me.lblStatoScanner = New System.Windows.Forms.Label()
        Me.tmrScanner = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgScontrino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codice"
        '
        'txtCodice
        '
        Me.txtCodice.Location = New System.Drawing.Point(58, 12)
        Me.txtCodice.MaxLength = 13
        Me.txtCodice.Name = "txtCodice"
        Me.txtCodice.Size = New System.Drawing.Size(150, 20)
        Me.txtCodice.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(224, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Pezzi"
        '
        'txtPezzi
        '
        Me.txtPezzi.Location = New System.Drawing.Point(263, 12)
        Me.txtPezzi.Name = "txtPezzi"
        Me.txtPezzi.Size = New System.Drawing.Size(50, 20)
        Me.txtPezzi.TabIndex = 3
        Me.txtPezzi.Text = "1"
        '
        'cmdAggiungi
        '
        Me.cmdAggiungi.Location = New System.Drawing.Point(329, 10)
        Me.cmdAggiungi.Name = "cmdAggiungi"
        Me.cmdAggiungi.Size = New System.Drawing.Size(95, 23)
        Me.cmdAggiungi.TabIndex = 4
        Me.cmdAggiungi.Text = "Aggiungi"
        Me.cmdAggiungi.UseVisualStyleBackColor = True
        '
        'dgScontrino
        '
        Me.dgScontrino.AllowUserToAddRows = False
        Me.dgScontrino.AllowUserToDeleteRows = False
        Me.dgScontrino.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScontrino.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodiceColumn, Me.DescrizioneColumn, Me.PezziColumn, Me.PrezzoUnitarioColumn, Me.PrezzoColumn})
        Me.dgScontrino.Location = New System.Drawing.Point(12, 42)
        Me.dgScontrino.Name = "dgScontrino"
        Me.dgScontrino.ReadOnly = True
        Me.dgScontrino.RowHeadersWidth = 25
        Me.dgScontrino.Size = New System.Drawing.Size(560, 260)
        Me.dgScontrino.TabIndex = 5
        '
        'CodiceColumn
        '
        Me.CodiceColumn.HeaderText = "Codice"
        Me.CodiceColumn.Name = "CodiceColumn"
        Me.CodiceColumn.ReadOnly = True
        Me.CodiceColumn.Width = 110
        '
        'DescrizioneColumn
        '
        Me.DescrizioneColumn.HeaderText = "Descrizione"
        Me.DescrizioneColumn.Name = "DescrizioneColumn"
        Me.DescrizioneColumn.ReadOnly = True
        Me.DescrizioneColumn.Width = 180
        '
        'PezziColumn
        '
        Me.PezziColumn.HeaderText = "Pezzi"
        Me.PezziColumn.Name = "PezziColumn"
        Me.PezziColumn.ReadOnly = True
        Me.PezziColumn.Width = 50
        '
        'PrezzoUnitarioColumn
        '
        Me.PrezzoUnitarioColumn.HeaderText = "Prezzo unitario"
        Me.PrezzoUnitarioColumn.Name = "PrezzoUnitarioColumn"
        Me.PrezzoUnitarioColumn.ReadOnly = True
        Me.PrezzoUnitarioColumn.Width = 90
        '
        'PrezzoColumn
        '
        Me.PrezzoColumn.HeaderText = "Prezzo"
        Me.PrezzoColumn.Name = "PrezzoColumn"
        Me.PrezzoColumn.ReadOnly = True
        Me.PrezzoColumn.Width = 80
        '
        'lblTotale
        '
        Me.lblTotale.AutoSize = True
        Me.lblTotale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotale.Location = New System.Drawing.Point(12, 312)
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.Size = New System.Drawing.Size(57, 20)
        Me.lblTotale.TabIndex = 6
        Me.lblTotale.Text = "Totale"
        '
        'cmdVendi
        '
        Me.cmdVendi.Location = New System.Drawing.Point(376, 310)
        Me.cmdVendi.Name = "cmdVendi"
        Me.cmdVendi.Size = New System.Drawing.Size(95, 26)
        Me.cmdVendi.TabIndex = 7
        Me.cmdVendi.Text = "Vendi"
        Me.cmdVendi.UseVisualStyleBackColor = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(477, 310)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(95, 26)
        Me.cmdAnnulla.TabIndex = 8
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'lblStato
        '
        Me.lblStato.AutoSize = True
        Me.lblStato.Location = New System.Drawing.Point(12, 345)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.Size = New System.Drawing.Size(0, 13)
        Me.lblStato.TabIndex = 9
        '
        'lblStatoScanner
        '
        Me.lblStatoScanner.AutoSize = True
        Me.lblStatoScanner.Location = New System.Drawing.Point(12, 365)
        Me.lblStatoScanner.Name = "lblStatoScanner"
        Me.lblStatoScanner.Size = New System.Drawing.Size(75, 13)
        Me.lblStatoScanner.TabIndex = 10
        Me.lblStatoScanner.Text = "Stato Scanner"
        '
        'tmrScanner
        '
        Me.tmrScanner.Interval = 400
        '
        'frmVendita
        '
        Me.AcceptButton = Me.cmdAggiungi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 387)
        Me.Controls.Add(Me.lblStatoScanner)
        Me.Controls.Add(Me.lblStato)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdVendi)
        Me.Controls.Add(Me.lblTotale)
        Me.Controls.Add(Me.dgScontrino)
        Me.Controls.Add(Me.cmdAggiungi)
        Me.Controls.Add(Me.txtPezzi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCodice)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmVendita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendita"
        CType(Me.dgScontrino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodice As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPezzi As System.Windows.Forms.TextBox
    Friend WithEvents cmdAggiungi As System.Windows.Forms.Button
    Friend WithEvents dgScontrino As System.Windows.Forms.DataGridView
    Friend WithEvents CodiceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PezziColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitarioColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTotale As System.Windows.Forms.Label
    Friend WithEvents cmdVendi As System.Windows.Forms.Button
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents lblStato As System.Windows.Forms.Label
    Friend WithEvents lblStatoScanner As System.Windows.Forms.Label
    Friend WithEvents tmrScanner As System.Windows.Forms.Timer
End Class
