<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVarieSmarty
    Inherits frmVarie

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpIlluminazione = New System.Windows.Forms.GroupBox()
        Me.lblIlluminazione = New System.Windows.Forms.Label()
        Me.numIlluminazione = New System.Windows.Forms.NumericUpDown()
        Me.lblTempoIll = New System.Windows.Forms.Label()
        Me.numTempoIll = New System.Windows.Forms.NumericUpDown()
        Me.grpIlluminazione.SuspendLayout()
        CType(Me.numIlluminazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTempoIll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpIlluminazione
        '
        Me.grpIlluminazione.Controls.Add(Me.lblIlluminazione)
        Me.grpIlluminazione.Controls.Add(Me.numIlluminazione)
        Me.grpIlluminazione.Controls.Add(Me.lblTempoIll)
        Me.grpIlluminazione.Controls.Add(Me.numTempoIll)
        Me.grpIlluminazione.Location = New System.Drawing.Point(12, 242)
        Me.grpIlluminazione.Name = "grpIlluminazione"
        Me.grpIlluminazione.Size = New System.Drawing.Size(300, 82)
        Me.grpIlluminazione.TabIndex = 2
        Me.grpIlluminazione.TabStop = False
        Me.grpIlluminazione.Text = "Retroilluminazione"
        '
        'lblIlluminazione
        '
        Me.lblIlluminazione.AutoSize = True
        Me.lblIlluminazione.Location = New System.Drawing.Point(15, 24)
        Me.lblIlluminazione.Name = "lblIlluminazione"
        Me.lblIlluminazione.Size = New System.Drawing.Size(50, 13)
        Me.lblIlluminazione.TabIndex = 0
        Me.lblIlluminazione.Text = "Modalità"
        '
        'numIlluminazione
        '
        Me.numIlluminazione.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numIlluminazione.Location = New System.Drawing.Point(120, 22)
        Me.numIlluminazione.Name = "numIlluminazione"
        Me.numIlluminazione.Size = New System.Drawing.Size(60, 20)
        Me.numIlluminazione.TabIndex = 1
        '
        'lblTempoIll
        '
        Me.lblTempoIll.AutoSize = True
        Me.lblTempoIll.Location = New System.Drawing.Point(15, 50)
        Me.lblTempoIll.Name = "lblTempoIll"
        Me.lblTempoIll.Size = New System.Drawing.Size(40, 13)
        Me.lblTempoIll.TabIndex = 2
        Me.lblTempoIll.Text = "Tempo"
        '
        'numTempoIll
        '
        Me.numTempoIll.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numTempoIll.Location = New System.Drawing.Point(120, 48)
        Me.numTempoIll.Name = "numTempoIll"
        Me.numTempoIll.Size = New System.Drawing.Size(60, 20)
        Me.numTempoIll.TabIndex = 3
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(12, 334)
        Me.cmdSalva.TabIndex = 3
        '
        'frmVarieSmarty
        '
        Me.ClientSize = New System.Drawing.Size(324, 374)
        Me.Controls.Add(Me.grpIlluminazione)
        Me.Name = "frmVarieSmarty"
        Me.grpIlluminazione.ResumeLayout(False)
        Me.grpIlluminazione.PerformLayout()
        CType(Me.numIlluminazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTempoIll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpIlluminazione As System.Windows.Forms.GroupBox
    Friend WithEvents lblIlluminazione As System.Windows.Forms.Label
    Friend WithEvents numIlluminazione As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTempoIll As System.Windows.Forms.Label
    Friend WithEvents numTempoIll As System.Windows.Forms.NumericUpDown
End Class
