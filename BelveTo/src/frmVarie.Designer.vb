<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVarie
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
        Me.grpAzzeramento = New System.Windows.Forms.GroupBox()
        Me.chkAbilitato = New System.Windows.Forms.CheckBox()
        Me.lblModalitaAzz = New System.Windows.Forms.Label()
        Me.numModalitaAzz = New System.Windows.Forms.NumericUpDown()
        Me.lblOre = New System.Windows.Forms.Label()
        Me.numOre = New System.Windows.Forms.NumericUpDown()
        Me.lblMinuti = New System.Windows.Forms.Label()
        Me.numMinuti = New System.Windows.Forms.NumericUpDown()
        Me.grpSpegnimento = New System.Windows.Forms.GroupBox()
        Me.lblModalitaSpegn = New System.Windows.Forms.Label()
        Me.numModalitaSpegn = New System.Windows.Forms.NumericUpDown()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.numTempo = New System.Windows.Forms.NumericUpDown()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.grpAzzeramento.SuspendLayout()
        Me.grpSpegnimento.SuspendLayout()
        CType(Me.numModalitaAzz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinuti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModalitaSpegn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpAzzeramento
        '
        Me.grpAzzeramento.Controls.Add(Me.chkAbilitato)
        Me.grpAzzeramento.Controls.Add(Me.lblModalitaAzz)
        Me.grpAzzeramento.Controls.Add(Me.numModalitaAzz)
        Me.grpAzzeramento.Controls.Add(Me.lblOre)
        Me.grpAzzeramento.Controls.Add(Me.numOre)
        Me.grpAzzeramento.Controls.Add(Me.lblMinuti)
        Me.grpAzzeramento.Controls.Add(Me.numMinuti)
        Me.grpAzzeramento.Location = New System.Drawing.Point(12, 12)
        Me.grpAzzeramento.Name = "grpAzzeramento"
        Me.grpAzzeramento.Size = New System.Drawing.Size(300, 132)
        Me.grpAzzeramento.TabIndex = 0
        Me.grpAzzeramento.TabStop = False
        Me.grpAzzeramento.Text = "Azzeramento automatico"
        '
        'chkAbilitato
        '
        Me.chkAbilitato.AutoSize = True
        Me.chkAbilitato.Location = New System.Drawing.Point(15, 22)
        Me.chkAbilitato.Name = "chkAbilitato"
        Me.chkAbilitato.Size = New System.Drawing.Size(68, 17)
        Me.chkAbilitato.TabIndex = 0
        Me.chkAbilitato.Text = "Abilitato"
        Me.chkAbilitato.UseVisualStyleBackColor = True
        '
        'lblModalitaAzz
        '
        Me.lblModalitaAzz.AutoSize = True
        Me.lblModalitaAzz.Location = New System.Drawing.Point(15, 50)
        Me.lblModalitaAzz.Name = "lblModalitaAzz"
        Me.lblModalitaAzz.Size = New System.Drawing.Size(50, 13)
        Me.lblModalitaAzz.TabIndex = 1
        Me.lblModalitaAzz.Text = "Modalità"
        '
        'numModalitaAzz
        '
        Me.numModalitaAzz.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numModalitaAzz.Location = New System.Drawing.Point(120, 48)
        Me.numModalitaAzz.Name = "numModalitaAzz"
        Me.numModalitaAzz.Size = New System.Drawing.Size(60, 20)
        Me.numModalitaAzz.TabIndex = 2
        '
        'lblOre
        '
        Me.lblOre.AutoSize = True
        Me.lblOre.Location = New System.Drawing.Point(15, 76)
        Me.lblOre.Name = "lblOre"
        Me.lblOre.Size = New System.Drawing.Size(26, 13)
        Me.lblOre.TabIndex = 3
        Me.lblOre.Text = "Ore"
        '
        'numOre
        '
        Me.numOre.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numOre.Location = New System.Drawing.Point(120, 74)
        Me.numOre.Name = "numOre"
        Me.numOre.Size = New System.Drawing.Size(60, 20)
        Me.numOre.TabIndex = 4
        '
        'lblMinuti
        '
        Me.lblMinuti.AutoSize = True
        Me.lblMinuti.Location = New System.Drawing.Point(15, 102)
        Me.lblMinuti.Name = "lblMinuti"
        Me.lblMinuti.Size = New System.Drawing.Size(39, 13)
        Me.lblMinuti.TabIndex = 5
        Me.lblMinuti.Text = "Minuti"
        '
        'numMinuti
        '
        Me.numMinuti.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMinuti.Location = New System.Drawing.Point(120, 100)
        Me.numMinuti.Name = "numMinuti"
        Me.numMinuti.Size = New System.Drawing.Size(60, 20)
        Me.numMinuti.TabIndex = 6
        '
        'grpSpegnimento
        '
        Me.grpSpegnimento.Controls.Add(Me.lblModalitaSpegn)
        Me.grpSpegnimento.Controls.Add(Me.numModalitaSpegn)
        Me.grpSpegnimento.Controls.Add(Me.lblTempo)
        Me.grpSpegnimento.Controls.Add(Me.numTempo)
        Me.grpSpegnimento.Location = New System.Drawing.Point(12, 152)
        Me.grpSpegnimento.Name = "grpSpegnimento"
        Me.grpSpegnimento.Size = New System.Drawing.Size(300, 82)
        Me.grpSpegnimento.TabIndex = 1
        Me.grpSpegnimento.TabStop = False
        Me.grpSpegnimento.Text = "Spegnimento automatico"
        '
        'lblModalitaSpegn
        '
        Me.lblModalitaSpegn.AutoSize = True
        Me.lblModalitaSpegn.Location = New System.Drawing.Point(15, 24)
        Me.lblModalitaSpegn.Name = "lblModalitaSpegn"
        Me.lblModalitaSpegn.Size = New System.Drawing.Size(50, 13)
        Me.lblModalitaSpegn.TabIndex = 0
        Me.lblModalitaSpegn.Text = "Modalità"
        '
        'numModalitaSpegn
        '
        Me.numModalitaSpegn.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numModalitaSpegn.Location = New System.Drawing.Point(120, 22)
        Me.numModalitaSpegn.Name = "numModalitaSpegn"
        Me.numModalitaSpegn.Size = New System.Drawing.Size(60, 20)
        Me.numModalitaSpegn.TabIndex = 1
        '
        'lblTempo
        '
        Me.lblTempo.AutoSize = True
        Me.lblTempo.Location = New System.Drawing.Point(15, 50)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(40, 13)
        Me.lblTempo.TabIndex = 2
        Me.lblTempo.Text = "Tempo"
        '
        'numTempo
        '
        Me.numTempo.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numTempo.Location = New System.Drawing.Point(120, 48)
        Me.numTempo.Name = "numTempo"
        Me.numTempo.Size = New System.Drawing.Size(60, 20)
        Me.numTempo.TabIndex = 3
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(12, 244)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(100, 28)
        Me.cmdSalva.TabIndex = 2
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'frmVarie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 284)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.grpSpegnimento)
        Me.Controls.Add(Me.grpAzzeramento)
        Me.Name = "frmVarie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica opzioni varie"
        Me.grpAzzeramento.ResumeLayout(False)
        Me.grpAzzeramento.PerformLayout()
        Me.grpSpegnimento.ResumeLayout(False)
        Me.grpSpegnimento.PerformLayout()
        CType(Me.numModalitaAzz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinuti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModalitaSpegn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTempo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpAzzeramento As System.Windows.Forms.GroupBox
    Friend WithEvents chkAbilitato As System.Windows.Forms.CheckBox
    Friend WithEvents lblModalitaAzz As System.Windows.Forms.Label
    Friend WithEvents numModalitaAzz As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOre As System.Windows.Forms.Label
    Friend WithEvents numOre As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinuti As System.Windows.Forms.Label
    Friend WithEvents numMinuti As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpSpegnimento As System.Windows.Forms.GroupBox
    Friend WithEvents lblModalitaSpegn As System.Windows.Forms.Label
    Friend WithEvents numModalitaSpegn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTempo As System.Windows.Forms.Label
    Friend WithEvents numTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
End Class
