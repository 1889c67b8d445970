<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificatori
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
        Me.dgModificatori = New System.Windows.Forms.DataGridView
        Me.colDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAutorizzazione = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colValore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ModificatoriBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSalva = New System.Windows.Forms.ToolStripButton
        CType(Me.dgModificatori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModificatoriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgModificatori
        '
        Me.dgModificatori.AllowUserToAddRows = False
        Me.dgModificatori.AllowUserToDeleteRows = False
        Me.dgModificatori.AutoGenerateColumns = False
        Me.dgModificatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgModificatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescrizione, Me.colAutorizzazione, Me.colValore, Me.colMax})
        Me.dgModificatori.DataSource = Me.ModificatoriBindingSource
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgModificatori.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgModificatori.Location = New System.Drawing.Point(12, 35)
        Me.dgModificatori.Name = "dgModificatori"
        Me.dgModificatori.RowHeadersWidth = 45
        Me.dgModificatori.Size = New System.Drawing.Size(416, 353)
        Me.dgModificatori.TabIndex = 1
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
        Me.colAutorizzazione.HeaderText = "Autorizzazione"
        Me.colAutorizzazione.Name = "colAutorizzazione"
        Me.colAutorizzazione.Width = 80
        '
        'colValore
        '
        Me.colValore.DataPropertyName = "Valore"
        Me.colValore.DefaultCellStyle = DataGridViewCellStyle2
        Me.colValore.HeaderText = "Valore"
        Me.colValore.Name = "colValore"
        Me.colValore.Width = 80
        '
        'colMax
        '
        Me.colMax.DataPropertyName = "Max"
        Me.colMax.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMax.HeaderText = "Max"
        Me.colMax.Name = "colMax"
        Me.colMax.Width = 80
        '
        'ModificatoriBindingSource
        '
        Me.ModificatoriBindingSource.DataSource = GetType(Modificatori)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalva})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(440, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbSalva
        '
        Me.tsbSalva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSalva.Name = "tsbSalva"
        Me.tsbSalva.Size = New System.Drawing.Size(60, 22)
        Me.tsbSalva.Text = "Salva dati"
        '
        'frmModificatori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 400)
        Me.Controls.Add(Me.dgModificatori)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmModificatori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificatori"
        CType(Me.dgModificatori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModificatoriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgModificatori As System.Windows.Forms.DataGridView
    Friend WithEvents colDescrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAutorizzazione As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colValore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModificatoriBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSalva As System.Windows.Forms.ToolStripButton
End Class
