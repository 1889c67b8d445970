<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTastiera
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
        Me.pnlTasti = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.lblTasto = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdConferma = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.lblReparti = New System.Windows.Forms.Label()
        Me.lstReparti = New System.Windows.Forms.ListBox()
        Me.lblModificatori = New System.Windows.Forms.Label()
        Me.lstModificatori = New System.Windows.Forms.ListBox()
        Me.lblPagamenti = New System.Windows.Forms.Label()
        Me.lstPagamenti = New System.Windows.Forms.ListBox()
        Me.lblTerminatori = New System.Windows.Forms.Label()
        Me.lstTerminatori = New System.Windows.Forms.ListBox()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.pnlEditor.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTasti
        '
        Me.pnlTasti.Location = New System.Drawing.Point(8, 8)
        Me.pnlTasti.Name = "pnlTasti"
        Me.pnlTasti.Size = New System.Drawing.Size(460, 384)
        Me.pnlTasti.TabIndex = 0
        '
        'pnlEditor
        '
        Me.pnlEditor.Controls.Add(Me.lblTasto)
        Me.pnlEditor.Controls.Add(Me.TextBox1)
        Me.pnlEditor.Controls.Add(Me.cmdConferma)
        Me.pnlEditor.Controls.Add(Me.cmdSalva)
        Me.pnlEditor.Controls.Add(Me.lblReparti)
        Me.pnlEditor.Controls.Add(Me.lstReparti)
        Me.pnlEditor.Controls.Add(Me.lblModificatori)
        Me.pnlEditor.Controls.Add(Me.lstModificatori)
        Me.pnlEditor.Controls.Add(Me.lblPagamenti)
        Me.pnlEditor.Controls.Add(Me.lstPagamenti)
        Me.pnlEditor.Controls.Add(Me.lblTerminatori)
        Me.pnlEditor.Controls.Add(Me.lstTerminatori)
        Me.pnlEditor.Controls.Add(Me.cmd0)
        Me.pnlEditor.Controls.Add(Me.cmd1)
        Me.pnlEditor.Controls.Add(Me.cmd2)
        Me.pnlEditor.Controls.Add(Me.cmd3)
        Me.pnlEditor.Controls.Add(Me.cmd4)
        Me.pnlEditor.Controls.Add(Me.cmd5)
        Me.pnlEditor.Controls.Add(Me.cmd6)
        Me.pnlEditor.Controls.Add(Me.cmd7)
        Me.pnlEditor.Controls.Add(Me.cmd8)
        Me.pnlEditor.Controls.Add(Me.cmd9)
        Me.pnlEditor.Location = New System.Drawing.Point(0, 400)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(764, 228)
        Me.pnlEditor.TabIndex = 1
        '
        'lblTasto
        '
        Me.lblTasto.AutoSize = True
        Me.lblTasto.Location = New System.Drawing.Point(8, 11)
        Me.lblTasto.Name = "lblTasto"
        Me.lblTasto.TabIndex = 2
        Me.lblTasto.Text = "TASTO"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(300, 20)
        Me.TextBox1.TabIndex = 3
        '
        'cmdConferma
        '
        Me.cmdConferma.Location = New System.Drawing.Point(390, 6)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(90, 24)
        Me.cmdConferma.TabIndex = 4
        Me.cmdConferma.Text = "Conferma"
        Me.cmdConferma.UseVisualStyleBackColor = True
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(490, 6)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(90, 24)
        Me.cmdSalva.TabIndex = 5
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'lblReparti
        '
        Me.lblReparti.AutoSize = True
        Me.lblReparti.Location = New System.Drawing.Point(8, 40)
        Me.lblReparti.Name = "lblReparti"
        Me.lblReparti.TabIndex = 10
        Me.lblReparti.Text = "Reparti"
        '
        'lstReparti
        '
        Me.lstReparti.FormattingEnabled = True
        Me.lstReparti.Location = New System.Drawing.Point(8, 58)
        Me.lstReparti.Name = "lstReparti"
        Me.lstReparti.Size = New System.Drawing.Size(150, 160)
        Me.lstReparti.TabIndex = 11
        '
        'lblModificatori
        '
        Me.lblModificatori.AutoSize = True
        Me.lblModificatori.Location = New System.Drawing.Point(168, 40)
        Me.lblModificatori.Name = "lblModificatori"
        Me.lblModificatori.TabIndex = 12
        Me.lblModificatori.Text = "Modificatori"
        '
        'lstModificatori
        '
        Me.lstModificatori.FormattingEnabled = True
        Me.lstModificatori.Location = New System.Drawing.Point(168, 58)
        Me.lstModificatori.Name = "lstModificatori"
        Me.lstModificatori.Size = New System.Drawing.Size(150, 160)
        Me.lstModificatori.TabIndex = 13
        '
        'lblPagamenti
        '
        Me.lblPagamenti.AutoSize = True
        Me.lblPagamenti.Location = New System.Drawing.Point(328, 40)
        Me.lblPagamenti.Name = "lblPagamenti"
        Me.lblPagamenti.TabIndex = 14
        Me.lblPagamenti.Text = "Pagamenti"
        '
        'lstPagamenti
        '
        Me.lstPagamenti.FormattingEnabled = True
        Me.lstPagamenti.Location = New System.Drawing.Point(328, 58)
        Me.lstPagamenti.Name = "lstPagamenti"
        Me.lstPagamenti.Size = New System.Drawing.Size(150, 160)
        Me.lstPagamenti.TabIndex = 15
        '
        'lblTerminatori
        '
        Me.lblTerminatori.AutoSize = True
        Me.lblTerminatori.Location = New System.Drawing.Point(488, 40)
        Me.lblTerminatori.Name = "lblTerminatori"
        Me.lblTerminatori.TabIndex = 16
        Me.lblTerminatori.Text = "Terminatori"
        '
        'lstTerminatori
        '
        Me.lstTerminatori.FormattingEnabled = True
        Me.lstTerminatori.Location = New System.Drawing.Point(488, 58)
        Me.lstTerminatori.Name = "lstTerminatori"
        Me.lstTerminatori.Size = New System.Drawing.Size(150, 160)
        Me.lstTerminatori.TabIndex = 17
        '
        'cmd0
        '
        Me.cmd0.Location = New System.Drawing.Point(648, 166)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(32, 32)
        Me.cmd0.TabIndex = 20
        Me.cmd0.Text = "0"
        Me.cmd0.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        Me.cmd1.Location = New System.Drawing.Point(648, 130)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(32, 32)
        Me.cmd1.TabIndex = 21
        Me.cmd1.Text = "1"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'cmd2
        '
        Me.cmd2.Location = New System.Drawing.Point(684, 130)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(32, 32)
        Me.cmd2.TabIndex = 22
        Me.cmd2.Text = "2"
        Me.cmd2.UseVisualStyleBackColor = True
        '
        'cmd3
        '
        Me.cmd3.Location = New System.Drawing.Point(720, 130)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(32, 32)
        Me.cmd3.TabIndex = 23
        Me.cmd3.Text = "3"
        Me.cmd3.UseVisualStyleBackColor = True
        '
        'cmd4
        '
        Me.cmd4.Location = New System.Drawing.Point(648, 94)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(32, 32)
        Me.cmd4.TabIndex = 24
        Me.cmd4.Text = "4"
        Me.cmd4.UseVisualStyleBackColor = True
        '
        'cmd5
        '
        Me.cmd5.Location = New System.Drawing.Point(684, 94)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(32, 32)
        Me.cmd5.TabIndex = 25
        Me.cmd5.Text = "5"
        Me.cmd5.UseVisualStyleBackColor = True
        '
        'cmd6
        '
        Me.cmd6.Location = New System.Drawing.Point(720, 94)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(32, 32)
        Me.cmd6.TabIndex = 26
        Me.cmd6.Text = "6"
        Me.cmd6.UseVisualStyleBackColor = True
        '
        'cmd7
        '
        Me.cmd7.Location = New System.Drawing.Point(648, 58)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(32, 32)
        Me.cmd7.TabIndex = 27
        Me.cmd7.Text = "7"
        Me.cmd7.UseVisualStyleBackColor = True
        '
        'cmd8
        '
        Me.cmd8.Location = New System.Drawing.Point(684, 58)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(32, 32)
        Me.cmd8.TabIndex = 28
        Me.cmd8.Text = "8"
        Me.cmd8.UseVisualStyleBackColor = True
        '
        'cmd9
        '
        Me.cmd9.Location = New System.Drawing.Point(720, 58)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(32, 32)
        Me.cmd9.TabIndex = 29
        Me.cmd9.Text = "9"
        Me.cmd9.UseVisualStyleBackColor = True
        '
        'frmTastiera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 628)
        Me.Controls.Add(Me.pnlTasti)
        Me.Controls.Add(Me.pnlEditor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmTastiera"
        Me.Text = "Tastiera"
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTasti As System.Windows.Forms.Panel
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents lblTasto As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdConferma As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents lblReparti As System.Windows.Forms.Label
    Friend WithEvents lstReparti As System.Windows.Forms.ListBox
    Friend WithEvents lblModificatori As System.Windows.Forms.Label
    Friend WithEvents lstModificatori As System.Windows.Forms.ListBox
    Friend WithEvents lblPagamenti As System.Windows.Forms.Label
    Friend WithEvents lstPagamenti As System.Windows.Forms.ListBox
    Friend WithEvents lblTerminatori As System.Windows.Forms.Label
    Friend WithEvents lstTerminatori As System.Windows.Forms.ListBox
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
End Class
