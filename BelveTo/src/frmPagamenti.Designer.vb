<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagamenti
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgPagamenti = New System.Windows.Forms.DataGridView
        Me.colDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAutorizzazione = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colVuoleSubt = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colApreCassetto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colMaxImporto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMaxResto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colQualeResto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCredito = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colDivietoResto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colBuoniMensa = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colDescrBuoniMensa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSalva = New System.Windows.Forms.ToolStripButton
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgPagamenti
        '
        Me.dgPagamenti.AllowUserToAddRows = False
        Me.dgPagamenti.AllowUserToDeleteRows = False
        Me.dgPagamenti.AutoGenerateColumns = False
        Me.dgPagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescrizione, Me.colAutorizzazione, Me.colVuoleSubt, Me.colApreCassetto, Me.colMaxImporto, Me.colMaxResto, Me.colQualeResto, Me.colCredito, Me.colDivietoResto, Me.colBuoniMensa, Me.colDescrBuoniMensa})
        Me.dgPagamenti.DataSource = Me.PagamentiBindingSource
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgPagamenti.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgPagamenti.Location = New System.Drawing.Point(12, 35)
        Me.dgPagamenti.Name = "dgPagamenti"
        Me.dgPagamenti.RowHeadersWidth = 45
        Me.dgPagamenti.Size = New System.Drawing.Size(880, 253)
        Me.dgPagamenti.TabIndex = 1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'colDescrizione
        '
        Me.colDescrizione.DataPropertyName = "Descrizione"
        Me.colDescrizione.HeaderText = "Descrizione"
        Me.colDescrizione.Name = "colDescrizione"
        Me.colDescrizione.Width = 130
        '
        'colAutorizzazione
        '
        Me.colAutorizzazione.DataPropertyName = "Autorizzazione"
        Me.colAutorizzazione.HeaderText = "Autorizz."
        Me.colAutorizzazione.Name = "colAutorizzazione"
        Me.colAutorizzazione.Width = 55
        '
        'colVuoleSubt
        '
        Me.colVuoleSubt.DataPropertyName = "VuoleSubt"
        Me.colVuoleSubt.HeaderText = "Vuole subtot."
        Me.colVuoleSubt.Name = "colVuoleSubt"
        Me.colVuoleSubt.Width = 55
        '
        'colApreCassetto
        '
        Me.colApreCassetto.DataPropertyName = "ApreCassetto"
        Me.colApreCassetto.HeaderText = "Apre cassetto"
        Me.colApreCassetto.Name = "colApreCassetto"
        Me.colApreCassetto.Width = 55
        '
        'colMaxImporto
        '
        Me.colMaxImporto.DataPropertyName = "MaxImporto"
        Me.colMaxImporto.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMaxImporto.HeaderText = "Max importo"
        Me.colMaxImporto.Name = "colMaxImporto"
        Me.colMaxImporto.Width = 75
        '
        'colMaxResto
        '
        Me.colMaxResto.DataPropertyName = "MaxResto"
        Me.colMaxResto.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMaxResto.HeaderText = "Max resto"
        Me.colMaxResto.Name = "colMaxResto"
        Me.colMaxResto.Width = 75
        '
        'colQualeResto
        '
        Me.colQualeResto.DataPropertyName = "QualeResto"
        Me.colQualeResto.DefaultCellStyle = DataGridViewCellStyle2
        Me.colQualeResto.HeaderText = "Quale resto"
        Me.colQualeResto.Name = "colQualeResto"
        Me.colQualeResto.Width = 50
        '
        'colCredito
        '
        Me.colCredito.DataPropertyName = "Credito"
        Me.colCredito.HeaderText = "Credito"
        Me.colCredito.Name = "colCredito"
        Me.colCredito.Width = 50
        '
        'colDivietoResto
        '
        Me.colDivietoResto.DataPropertyName = "DivietoResto"
        Me.colDivietoResto.HeaderText = "Divieto resto"
        Me.colDivietoResto.Name = "colDivietoResto"
        Me.colDivietoResto.Width = 55
        '
        'colBuoniMensa
        '
        Me.colBuoniMensa.DataPropertyName = "BuoniMensa"
        Me.colBuoniMensa.HeaderText = "Buoni mensa"
        Me.colBuoniMensa.Name = "colBuoniMensa"
        Me.colBuoniMensa.Width = 55
        '
        'colDescrBuoniMensa
        '
        Me.colDescrBuoniMensa.DataPropertyName = "DescrBuoniMensa"
        Me.colDescrBuoniMensa.HeaderText = "Descrizione buoni mensa"
        Me.colDescrBuoniMensa.Name = "colDescrBuoniMensa"
        Me.colDescrBuoniMensa.Width = 170
        '
        'PagamentiBindingSource
        '
        Me.PagamentiBindingSource.DataSource = GetType(Pagamenti)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalva})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(904, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbSalva
        '
        Me.tsbSalva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSalva.Name = "tsbSalva"
        Me.tsbSalva.Size = New System.Drawing.Size(60, 22)
        Me.tsbSalva.Text = "Salva dati"
        '
        'frmPagamenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 300)
        Me.Controls.Add(Me.dgPagamenti)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmPagamenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamenti"
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgPagamenti As System.Windows.Forms.DataGridView
    Friend WithEvents colDescrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAutorizzazione As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colVuoleSubt As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colApreCassetto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colMaxImporto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMaxResto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQualeResto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCredito As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colDivietoResto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colBuoniMensa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colDescrBuoniMensa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PagamentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSalva As System.Windows.Forms.ToolStripButton
End Class
