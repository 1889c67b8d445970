<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMesPub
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
        Me.dgMesPub = New System.Windows.Forms.DataGridView
        Me.colCodice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAvvioAutomatico = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MesPubBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSalva = New System.Windows.Forms.ToolStripButton
        Me.gpbOre = New System.Windows.Forms.GroupBox
        Me.lblOra1 = New System.Windows.Forms.Label
        Me.nudOra1 = New System.Windows.Forms.NumericUpDown
        Me.lblOra2 = New System.Windows.Forms.Label
        Me.nudOra2 = New System.Windows.Forms.NumericUpDown
        Me.lblOra3 = New System.Windows.Forms.Label
        Me.nudOra3 = New System.Windows.Forms.NumericUpDown
        Me.lblOra4 = New System.Windows.Forms.Label
        Me.nudOra4 = New System.Windows.Forms.NumericUpDown
        CType(Me.dgMesPub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MesPubBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.gpbOre.SuspendLayout()
        CType(Me.nudOra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOra2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOra3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOra4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgMesPub
        '
        Me.dgMesPub.AllowUserToAddRows = False
        Me.dgMesPub.AllowUserToDeleteRows = False
        Me.dgMesPub.AutoGenerateColumns = False
        Me.dgMesPub.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMesPub.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodice, Me.colAvvioAutomatico})
        Me.dgMesPub.DataSource = Me.MesPubBindingSource
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgMesPub.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMesPub.Location = New System.Drawing.Point(12, 35)
        Me.dgMesPub.Name = "dgMesPub"
        Me.dgMesPub.RowHeadersWidth = 45
        Me.dgMesPub.Size = New System.Drawing.Size(276, 413)
        Me.dgMesPub.TabIndex = 1
        '
        '
        'colCodice
        '
        Me.colCodice.DataPropertyName = "Codice"
        Me.colCodice.HeaderText = "Messaggio"
        Me.colCodice.Name = "colCodice"
        Me.colCodice.Width = 150
        '
        'colAvvioAutomatico
        '
        Me.colAvvioAutomatico.DataPropertyName = "AvvioAutomatico"
        Me.colAvvioAutomatico.HeaderText = "Avvio automatico"
        Me.colAvvioAutomatico.Name = "colAvvioAutomatico"
        Me.colAvvioAutomatico.Width = 70
        '
        'MesPubBindingSource
        '
        Me.MesPubBindingSource.DataSource = GetType(MesPub)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalva})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(445, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbSalva
        '
        Me.tsbSalva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSalva.Name = "tsbSalva"
        Me.tsbSalva.Size = New System.Drawing.Size(60, 22)
        Me.tsbSalva.Text = "Salva dati"
        '
        'gpbOre
        '
        Me.gpbOre.Controls.Add(Me.lblOra1)
        Me.gpbOre.Controls.Add(Me.nudOra1)
        Me.gpbOre.Controls.Add(Me.lblOra2)
        Me.gpbOre.Controls.Add(Me.nudOra2)
        Me.gpbOre.Controls.Add(Me.lblOra3)
        Me.gpbOre.Controls.Add(Me.nudOra3)
        Me.gpbOre.Controls.Add(Me.lblOra4)
        Me.gpbOre.Controls.Add(Me.nudOra4)
        Me.gpbOre.Location = New System.Drawing.Point(300, 35)
        Me.gpbOre.Name = "gpbOre"
        Me.gpbOre.Size = New System.Drawing.Size(130, 140)
        Me.gpbOre.TabIndex = 2
        Me.gpbOre.TabStop = False
        Me.gpbOre.Text = "Orari"
        '
        'lblOra1
        '
        Me.lblOra1.AutoSize = True
        Me.lblOra1.Location = New System.Drawing.Point(12, 24)
        Me.lblOra1.Name = "lblOra1"
        Me.lblOra1.Size = New System.Drawing.Size(36, 13)
        Me.lblOra1.Text = "Ora 1:"
        '
        'nudOra1
        '
        Me.nudOra1.Location = New System.Drawing.Point(60, 22)
        Me.nudOra1.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudOra1.Name = "nudOra1"
        Me.nudOra1.Size = New System.Drawing.Size(50, 20)
        Me.nudOra1.TabIndex = 1
        '
        'lblOra2
        '
        Me.lblOra2.AutoSize = True
        Me.lblOra2.Location = New System.Drawing.Point(12, 52)
        Me.lblOra2.Name = "lblOra2"
        Me.lblOra2.Size = New System.Drawing.Size(36, 13)
        Me.lblOra2.Text = "Ora 2:"
        '
        'nudOra2
        '
        Me.nudOra2.Location = New System.Drawing.Point(60, 50)
        Me.nudOra2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudOra2.Name = "nudOra2"
        Me.nudOra2.Size = New System.Drawing.Size(50, 20)
        Me.nudOra2.TabIndex = 2
        '
        'lblOra3
        '
        Me.lblOra3.AutoSize = True
        Me.lblOra3.Location = New System.Drawing.Point(12, 80)
        Me.lblOra3.Name = "lblOra3"
        Me.lblOra3.Size = New System.Drawing.Size(36, 13)
        Me.lblOra3.Text = "Ora 3:"
        '
        'nudOra3
        '
        Me.nudOra3.Location = New System.Drawing.Point(60, 78)
        Me.nudOra3.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudOra3.Name = "nudOra3"
        Me.nudOra3.Size = New System.Drawing.Size(50, 20)
        Me.nudOra3.TabIndex = 3
        '
        'lblOra4
        '
        Me.lblOra4.AutoSize = True
        Me.lblOra4.Location = New System.Drawing.Point(12, 108)
        Me.lblOra4.Name = "lblOra4"
        Me.lblOra4.Size = New System.Drawing.Size(36, 13)
        Me.lblOra4.Text = "Ora 4:"
        '
        'nudOra4
        '
        Me.nudOra4.Location = New System.Drawing.Point(60, 106)
        Me.nudOra4.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudOra4.Name = "nudOra4"
        Me.nudOra4.Size = New System.Drawing.Size(50, 20)
        Me.nudOra4.TabIndex = 4
        '
        'frmMesPub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 460)
        Me.Controls.Add(Me.gpbOre)
        Me.Controls.Add(Me.dgMesPub)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmMesPub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Messaggio pubblicitario"
        CType(Me.dgMesPub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MesPubBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gpbOre.ResumeLayout(False)
        Me.gpbOre.PerformLayout()
        CType(Me.nudOra1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOra2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOra3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOra4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgMesPub As System.Windows.Forms.DataGridView
    Friend WithEvents colCodice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAvvioAutomatico As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MesPubBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents gpbOre As System.Windows.Forms.GroupBox
    Friend WithEvents lblOra1 As System.Windows.Forms.Label
    Friend WithEvents nudOra1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOra2 As System.Windows.Forms.Label
    Friend WithEvents nudOra2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOra3 As System.Windows.Forms.Label
    Friend WithEvents nudOra3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOra4 As System.Windows.Forms.Label
    Friend WithEvents nudOra4 As System.Windows.Forms.NumericUpDown
End Class
