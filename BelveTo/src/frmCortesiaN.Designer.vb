<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCortesiaN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCortesiaN))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CortesiaBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CortesiaBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.dgCortesia = New System.Windows.Forms.DataGridView()
        Me.Abilitata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Centrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DoppiaAltezza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MessaggioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CortesiaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.CortesiaBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CortesiaBindingNavigator.SuspendLayout()
        CType(Me.dgCortesia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CortesiaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CortesiaBindingNavigator
        '
        Me.CortesiaBindingNavigator.AddNewItem = Nothing
        Me.CortesiaBindingNavigator.BindingSource = Me.CortesiaBindingSource
        Me.CortesiaBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.CortesiaBindingNavigator.DeleteItem = Nothing
        Me.CortesiaBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.CortesiaBindingNavigatorSaveItem})
        Me.CortesiaBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.CortesiaBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.CortesiaBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.CortesiaBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.CortesiaBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.CortesiaBindingNavigator.Name = "CortesiaBindingNavigator"
        Me.CortesiaBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.CortesiaBindingNavigator.Size = New System.Drawing.Size(636, 25)
        Me.CortesiaBindingNavigator.TabIndex = 0
        Me.CortesiaBindingNavigator.Text = "BindingNavigator1"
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
        'CortesiaBindingNavigatorSaveItem
        '
        Me.CortesiaBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CortesiaBindingNavigatorSaveItem.Image = CType(resources.GetObject("CortesiaBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.CortesiaBindingNavigatorSaveItem.Name = "CortesiaBindingNavigatorSaveItem"
        Me.CortesiaBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.CortesiaBindingNavigatorSaveItem.Text = "Salva dati"
        '
        'dgCortesia
        '
        Me.dgCortesia.AllowUserToAddRows = False
        Me.dgCortesia.AllowUserToDeleteRows = False
        Me.dgCortesia.AutoGenerateColumns = False
        Me.dgCortesia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCortesia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MessaggioDataGridViewTextBoxColumn, Me.Abilitata, Me.Centrata, Me.DoppiaAltezza})
        Me.dgCortesia.DataSource = Me.CortesiaBindingSource
        Me.dgCortesia.Location = New System.Drawing.Point(14, 44)
        Me.dgCortesia.Name = "dgCortesia"
        Me.dgCortesia.RowHeadersWidth = 25
        Me.dgCortesia.Size = New System.Drawing.Size(610, 112)
        Me.dgCortesia.TabIndex = 1
        '
        'Abilitata
        '
        Me.Abilitata.DataPropertyName = "Abilitata"
        Me.Abilitata.HeaderText = "Abilitata"
        Me.Abilitata.Name = "Abilitata"
        '
        'Centrata
        '
        Me.Centrata.DataPropertyName = "Centrata"
        Me.Centrata.HeaderText = "Centrata"
        Me.Centrata.Name = "Centrata"
        '
        'DoppiaAltezza
        '
        Me.DoppiaAltezza.DataPropertyName = "DoppiaAltezza"
        Me.DoppiaAltezza.HeaderText = "DoppiaAltezza"
        Me.DoppiaAltezza.Name = "DoppiaAltezza"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(443, 174)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(171, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Stampa del messaggio abilitata"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'MessaggioDataGridViewTextBoxColumn
        '
        Me.MessaggioDataGridViewTextBoxColumn.DataPropertyName = "Messaggio"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessaggioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.MessaggioDataGridViewTextBoxColumn.HeaderText = "Messaggio"
        Me.MessaggioDataGridViewTextBoxColumn.Name = "MessaggioDataGridViewTextBoxColumn"
        Me.MessaggioDataGridViewTextBoxColumn.Width = 280
        '
        'CortesiaBindingSource
        '
        Me.CortesiaBindingSource.AllowNew = False
        Me.CortesiaBindingSource.DataSource = GetType(BelveTo.Cortesia)
        '
        'frmCortesiaN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 203)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.dgCortesia)
        Me.Controls.Add(Me.CortesiaBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCortesiaN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica messaggio di cortesia"
        CType(Me.CortesiaBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CortesiaBindingNavigator.ResumeLayout(False)
        Me.CortesiaBindingNavigator.PerformLayout()
        CType(Me.dgCortesia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CortesiaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CortesiaBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Private WithEvents CortesiaBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents CortesiaBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents dgCortesia As System.Windows.Forms.DataGridView
    Friend WithEvents MessaggioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Abilitata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Centrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DoppiaAltezza As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
