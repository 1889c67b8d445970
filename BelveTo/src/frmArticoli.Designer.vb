<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArticoli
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
    'Si può modificare usando il designer di Windows Form  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Prezzo2Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticoli))
        Me.dgReparti = New System.Windows.Forms.DataGridView
        Me.Num = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RepartoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgArticoli = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Reparto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ArticoliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticoliBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ArticoliBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.gpbPrezzo2 = New System.Windows.Forms.GroupBox
        Me.txtPrezzo2 = New System.Windows.Forms.TextBox
        Me.ArticoliEspBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Prezzo2Label = New System.Windows.Forms.Label
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ArticoliBindingNavigator.SuspendLayout()
        Me.gpbPrezzo2.SuspendLayout()
        CType(Me.ArticoliEspBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Prezzo2Label
        '
        Prezzo2Label.AutoSize = True
        Prezzo2Label.Location = New System.Drawing.Point(19, 26)
        Prezzo2Label.Name = "Prezzo2Label"
        Prezzo2Label.Size = New System.Drawing.Size(48, 13)
        Prezzo2Label.TabIndex = 8
        Prezzo2Label.Text = "Prezzo2:"
        '
        'dgReparti
        '
        Me.dgReparti.AutoGenerateColumns = False
        Me.dgReparti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReparti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Num, Me.DataGridViewTextBoxColumn1})
        Me.dgReparti.DataSource = Me.RepartoBindingSource
        Me.dgReparti.Location = New System.Drawing.Point(444, 40)
        Me.dgReparti.Name = "dgReparti"
        Me.dgReparti.ReadOnly = True
        Me.dgReparti.RowHeadersWidth = 25
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgReparti.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgReparti.Size = New System.Drawing.Size(263, 466)
        Me.dgReparti.TabIndex = 2
        '
        'Num
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Num.DefaultCellStyle = DataGridViewCellStyle13
        Me.Num.HeaderText = "N. Reparto"
        Me.Num.Name = "Num"
        Me.Num.ReadOnly = True
        Me.Num.Width = 82
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 135
        '
        'RepartoBindingSource
        '
        Me.RepartoBindingSource.DataSource = GetType(Reparto)
        '
        'dgArticoli
        '
        Me.dgArticoli.AutoGenerateColumns = False
        Me.dgArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.Reparto, Me.DataGridViewTextBoxColumn4, Me.Codice})
        Me.dgArticoli.DataSource = Me.ArticoliBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArticoli.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgArticoli.Location = New System.Drawing.Point(12, 40)
        Me.dgArticoli.Name = "dgArticoli"
        Me.dgArticoli.RowHeadersWidth = 25
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgArticoli.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgArticoli.Size = New System.Drawing.Size(415, 585)
        Me.dgArticoli.TabIndex = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'Reparto
        '
        Me.Reparto.DataPropertyName = "Reparto"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Reparto.DefaultCellStyle = DataGridViewCellStyle8
        Me.Reparto.FillWeight = 90.0!
        Me.Reparto.HeaderText = "Reparto"
        Me.Reparto.Name = "Reparto"
        Me.Reparto.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Prezzo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn4.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        '
        'ArticoliBindingSource
        '
        Me.ArticoliBindingSource.DataSource = GetType(Articoli)
        '
        'ArticoliBindingNavigator
        '
        Me.ArticoliBindingNavigator.AddNewItem = Nothing
        Me.ArticoliBindingNavigator.BindingSource = Me.ArticoliBindingSource
        Me.ArticoliBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.ArticoliBindingNavigator.DeleteItem = Nothing
        Me.ArticoliBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ArticoliBindingNavigatorSaveItem})
        Me.ArticoliBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ArticoliBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.ArticoliBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.ArticoliBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.ArticoliBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.ArticoliBindingNavigator.Name = "ArticoliBindingNavigator"
        Me.ArticoliBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.ArticoliBindingNavigator.Size = New System.Drawing.Size(719, 25)
        Me.ArticoliBindingNavigator.TabIndex = 3
        Me.ArticoliBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(34, 22)
        Me.BindingNavigatorCountItem.Text = "di {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posizione"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Sposta avanti"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ArticoliBindingNavigatorSaveItem
        '
        Me.ArticoliBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ArticoliBindingNavigatorSaveItem.Image = CType(resources.GetObject("ArticoliBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.ArticoliBindingNavigatorSaveItem.Name = "ArticoliBindingNavigatorSaveItem"
        Me.ArticoliBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.ArticoliBindingNavigatorSaveItem.Text = "Salva dati"
        '
        'gpbPrezzo2
        '
        Me.gpbPrezzo2.Controls.Add(Prezzo2Label)
        Me.gpbPrezzo2.Controls.Add(Me.txtPrezzo2)
        Me.gpbPrezzo2.Location = New System.Drawing.Point(455, 530)
        Me.gpbPrezzo2.Name = "gpbPrezzo2"
        Me.gpbPrezzo2.Size = New System.Drawing.Size(163, 69)
        Me.gpbPrezzo2.TabIndex = 11
        Me.gpbPrezzo2.TabStop = False
        Me.gpbPrezzo2.Text = "Secondo prezzo"
        '
        'txtPrezzo2
        '
        Me.txtPrezzo2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ArticoliBindingSource, "Prezzo2", True))
        Me.txtPrezzo2.Location = New System.Drawing.Point(73, 23)
        Me.txtPrezzo2.Name = "txtPrezzo2"
        Me.txtPrezzo2.Size = New System.Drawing.Size(69, 20)
        Me.txtPrezzo2.TabIndex = 9
        Me.txtPrezzo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ArticoliEspBindingSource
        '
        Me.ArticoliEspBindingSource.DataSource = GetType(ArticoliEsp)
        '
        'frmArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 637)
        Me.Controls.Add(Me.gpbPrezzo2)
        Me.Controls.Add(Me.ArticoliBindingNavigator)
        Me.Controls.Add(Me.dgArticoli)
        Me.Controls.Add(Me.dgReparti)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articoli"
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ArticoliBindingNavigator.ResumeLayout(False)
        Me.ArticoliBindingNavigator.PerformLayout()
        Me.gpbPrezzo2.ResumeLayout(False)
        Me.gpbPrezzo2.PerformLayout()
        CType(Me.ArticoliEspBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ArticoliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepartoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dgReparti As System.Windows.Forms.DataGridView
    Friend WithEvents dgArticoli As System.Windows.Forms.DataGridView
    Friend WithEvents ArticoliBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArticoliBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reparto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArticoliEspBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpbPrezzo2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrezzo2 As System.Windows.Forms.TextBox
End Class
