<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntestazione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIntestazione))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.IntestazioneBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IntestazioneBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.dgIntestazione = New System.Windows.Forms.DataGridView()
        Me.IntestazioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Abilitata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Centrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DoppiaAltezza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.IntestazioneBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IntestazioneBindingNavigator.SuspendLayout()
        CType(Me.dgIntestazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntestazioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IntestazioneBindingNavigator
        '
        Me.IntestazioneBindingNavigator.AddNewItem = Nothing
        Me.IntestazioneBindingNavigator.BindingSource = Me.IntestazioneBindingSource
        Me.IntestazioneBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.IntestazioneBindingNavigator.DeleteItem = Nothing
        Me.IntestazioneBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.IntestazioneBindingNavigatorSaveItem})
        Me.IntestazioneBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.IntestazioneBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.IntestazioneBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.IntestazioneBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.IntestazioneBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.IntestazioneBindingNavigator.Name = "IntestazioneBindingNavigator"
        Me.IntestazioneBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.IntestazioneBindingNavigator.Size = New System.Drawing.Size(636, 25)
        Me.IntestazioneBindingNavigator.TabIndex = 0
        Me.IntestazioneBindingNavigator.Text = "BindingNavigator1"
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
        'IntestazioneBindingNavigatorSaveItem
        '
        Me.IntestazioneBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IntestazioneBindingNavigatorSaveItem.Image = CType(resources.GetObject("IntestazioneBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.IntestazioneBindingNavigatorSaveItem.Name = "IntestazioneBindingNavigatorSaveItem"
        Me.IntestazioneBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.IntestazioneBindingNavigatorSaveItem.Text = "Salva dati"
        '
        'dgIntestazione
        '
        Me.dgIntestazione.AllowUserToAddRows = False
        Me.dgIntestazione.AllowUserToDeleteRows = False
        Me.dgIntestazione.AutoGenerateColumns = False
        Me.dgIntestazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIntestazione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Abilitata, Me.Centrata, Me.DoppiaAltezza})
        Me.dgIntestazione.DataSource = Me.IntestazioneBindingSource
        Me.dgIntestazione.Location = New System.Drawing.Point(12, 39)
        Me.dgIntestazione.Name = "dgIntestazione"
        Me.dgIntestazione.RowHeadersWidth = 25
        Me.dgIntestazione.Size = New System.Drawing.Size(610, 206)
        Me.dgIntestazione.TabIndex = 1
        '
        'IntestazioneBindingSource
        '
        Me.IntestazioneBindingSource.AllowNew = False
        Me.IntestazioneBindingSource.DataSource = GetType(Intestazione)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descrizione"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 280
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
        'frmIntestazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 260)
        Me.Controls.Add(Me.dgIntestazione)
        Me.Controls.Add(Me.IntestazioneBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIntestazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica Intestazione scontrino"
        CType(Me.IntestazioneBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IntestazioneBindingNavigator.ResumeLayout(False)
        Me.IntestazioneBindingNavigator.PerformLayout()
        CType(Me.dgIntestazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntestazioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents IntestazioneBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Private WithEvents IntestazioneBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents IntestazioneBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents dgIntestazione As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Abilitata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Centrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DoppiaAltezza As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
