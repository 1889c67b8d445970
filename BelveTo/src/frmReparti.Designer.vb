<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReparti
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
        Me.dgReparti = New System.Windows.Forms.DataGridView
        Me.colDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPrezzo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPrezzo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSingolo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSconto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTallonSingolo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colTallonCumulativo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colDoppiaAltezza = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RepartoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSalva = New System.Windows.Forms.ToolStripButton
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgReparti
        '
        Me.dgReparti.AllowUserToAddRows = False
        Me.dgReparti.AllowUserToDeleteRows = False
        Me.dgReparti.AutoGenerateColumns = False
        Me.dgReparti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReparti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescrizione, Me.colPrezzo, Me.colPrezzo2, Me.colIva, Me.colSingolo, Me.colMin, Me.colMax, Me.colSconto, Me.colTallonSingolo, Me.colTallonCumulativo, Me.colDoppiaAltezza})
        Me.dgReparti.DataSource = Me.RepartoBindingSource
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgReparti.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgReparti.Location = New System.Drawing.Point(12, 35)
        Me.dgReparti.Name = "dgReparti"
        Me.dgReparti.RowHeadersWidth = 45
        Me.dgReparti.Size = New System.Drawing.Size(880, 540)
        Me.dgReparti.TabIndex = 1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'colDescrizione
        '
        Me.colDescrizione.DataPropertyName = "Descrizione"
        Me.colDescrizione.HeaderText = "Descrizione"
        Me.colDescrizione.Name = "colDescrizione"
        Me.colDescrizione.Width = 170
        '
        'colPrezzo
        '
        Me.colPrezzo.DataPropertyName = "Prezzo"
        Me.colPrezzo.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPrezzo.HeaderText = "Prezzo"
        Me.colPrezzo.Name = "colPrezzo"
        Me.colPrezzo.Width = 70
        '
        'colPrezzo2
        '
        Me.colPrezzo2.DataPropertyName = "Prezzo2"
        Me.colPrezzo2.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPrezzo2.HeaderText = "Prezzo 2"
        Me.colPrezzo2.Name = "colPrezzo2"
        Me.colPrezzo2.Width = 70
        '
        'colIva
        '
        Me.colIva.DataPropertyName = "Iva"
        Me.colIva.DefaultCellStyle = DataGridViewCellStyle2
        Me.colIva.HeaderText = "Iva"
        Me.colIva.Name = "colIva"
        Me.colIva.Width = 40
        '
        'colSingolo
        '
        Me.colSingolo.DataPropertyName = "Singolo"
        Me.colSingolo.HeaderText = "Singolo"
        Me.colSingolo.Name = "colSingolo"
        Me.colSingolo.Width = 50
        '
        'colMin
        '
        Me.colMin.DataPropertyName = "Min"
        Me.colMin.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMin.HeaderText = "Min"
        Me.colMin.Name = "colMin"
        Me.colMin.Width = 70
        '
        'colMax
        '
        Me.colMax.DataPropertyName = "Max"
        Me.colMax.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMax.HeaderText = "Max"
        Me.colMax.Name = "colMax"
        Me.colMax.Width = 70
        '
        'colSconto
        '
        Me.colSconto.DataPropertyName = "Sconto"
        Me.colSconto.DefaultCellStyle = DataGridViewCellStyle2
        Me.colSconto.HeaderText = "Sconto"
        Me.colSconto.Name = "colSconto"
        Me.colSconto.Width = 70
        '
        'colTallonSingolo
        '
        Me.colTallonSingolo.DataPropertyName = "TallonSingolo"
        Me.colTallonSingolo.HeaderText = "Tallon singolo"
        Me.colTallonSingolo.Name = "colTallonSingolo"
        Me.colTallonSingolo.Width = 60
        '
        'colTallonCumulativo
        '
        Me.colTallonCumulativo.DataPropertyName = "TallonCumulativo"
        Me.colTallonCumulativo.HeaderText = "Tallon cumul."
        Me.colTallonCumulativo.Name = "colTallonCumulativo"
        Me.colTallonCumulativo.Width = 60
        '
        'colDoppiaAltezza
        '
        Me.colDoppiaAltezza.DataPropertyName = "DoppiaAltezza"
        Me.colDoppiaAltezza.HeaderText = "Doppia altezza"
        Me.colDoppiaAltezza.Name = "colDoppiaAltezza"
        Me.colDoppiaAltezza.Width = 60
        '
        'RepartoBindingSource
        '
        Me.RepartoBindingSource.DataSource = GetType(Reparto)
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
        'frmReparti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 587)
        Me.Controls.Add(Me.dgReparti)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmReparti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reparti"
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgReparti As System.Windows.Forms.DataGridView
    Friend WithEvents colDescrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrezzo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSingolo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTallonSingolo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTallonCumulativo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colDoppiaAltezza As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RepartoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSalva As System.Windows.Forms.ToolStripButton
End Class
