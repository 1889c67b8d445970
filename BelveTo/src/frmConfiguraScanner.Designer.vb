<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguraScanner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguraScanner))
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.cmbCOMPorts = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbLeggiPrimoLibero = New System.Windows.Forms.RadioButton()
        Me.rbLeggiPosizioneCorrente = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSpostaPrimoLibero = New System.Windows.Forms.RadioButton()
        Me.rbSpostaRecordSuccessivo = New System.Windows.Forms.RadioButton()
        Me.rbRimanePosizioneCorrente = New System.Windows.Forms.RadioButton()
        Me.txtCodiceBarre = New System.Windows.Forms.TextBox()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Location = New System.Drawing.Point(262, 53)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(75, 21)
        Me.cmbBaudRate.TabIndex = 54
        '
        'cmbCOMPorts
        '
        Me.cmbCOMPorts.FormattingEnabled = True
        Me.cmbCOMPorts.Location = New System.Drawing.Point(262, 26)
        Me.cmbCOMPorts.Name = "cmbCOMPorts"
        Me.cmbCOMPorts.Size = New System.Drawing.Size(75, 21)
        Me.cmbCOMPorts.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(347, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Porta seriale"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(347, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Baud Rate"
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(262, 188)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(98, 29)
        Me.cmdSalva.TabIndex = 57
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(366, 188)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 29)
        Me.Button2.TabIndex = 58
        Me.Button2.Text = "Esci"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbLeggiPrimoLibero)
        Me.GroupBox1.Controls.Add(Me.rbLeggiPosizioneCorrente)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 92)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posizione inserimento codice EAN letto"
        '
        'rbLeggiPrimoLibero
        '
        Me.rbLeggiPrimoLibero.AutoSize = True
        Me.rbLeggiPrimoLibero.Location = New System.Drawing.Point(22, 48)
        Me.rbLeggiPrimoLibero.Name = "rbLeggiPrimoLibero"
        Me.rbLeggiPrimoLibero.Size = New System.Drawing.Size(112, 17)
        Me.rbLeggiPrimoLibero.TabIndex = 1
        Me.rbLeggiPrimoLibero.TabStop = True
        Me.rbLeggiPrimoLibero.Text = "Primo record libero"
        Me.rbLeggiPrimoLibero.UseVisualStyleBackColor = True
        '
        'rbLeggiPosizioneCorrente
        '
        Me.rbLeggiPosizioneCorrente.AutoSize = True
        Me.rbLeggiPosizioneCorrente.Location = New System.Drawing.Point(22, 25)
        Me.rbLeggiPosizioneCorrente.Name = "rbLeggiPosizioneCorrente"
        Me.rbLeggiPosizioneCorrente.Size = New System.Drawing.Size(112, 17)
        Me.rbLeggiPosizioneCorrente.TabIndex = 0
        Me.rbLeggiPosizioneCorrente.TabStop = True
        Me.rbLeggiPosizioneCorrente.Text = "Posizione corrente"
        Me.rbLeggiPosizioneCorrente.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSpostaPrimoLibero)
        Me.GroupBox2.Controls.Add(Me.rbSpostaRecordSuccessivo)
        Me.GroupBox2.Controls.Add(Me.rbRimanePosizioneCorrente)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 117)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 100)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Posizione dopo lettura codice EAN"
        '
        'rbSpostaPrimoLibero
        '
        Me.rbSpostaPrimoLibero.AutoSize = True
        Me.rbSpostaPrimoLibero.Location = New System.Drawing.Point(22, 71)
        Me.rbSpostaPrimoLibero.Name = "rbSpostaPrimoLibero"
        Me.rbSpostaPrimoLibero.Size = New System.Drawing.Size(112, 17)
        Me.rbSpostaPrimoLibero.TabIndex = 2
        Me.rbSpostaPrimoLibero.TabStop = True
        Me.rbSpostaPrimoLibero.Text = "Primo record libero"
        Me.rbSpostaPrimoLibero.UseVisualStyleBackColor = True
        '
        'rbSpostaRecordSuccessivo
        '
        Me.rbSpostaRecordSuccessivo.AutoSize = True
        Me.rbSpostaRecordSuccessivo.Location = New System.Drawing.Point(22, 48)
        Me.rbSpostaRecordSuccessivo.Name = "rbSpostaRecordSuccessivo"
        Me.rbSpostaRecordSuccessivo.Size = New System.Drawing.Size(116, 17)
        Me.rbSpostaRecordSuccessivo.TabIndex = 1
        Me.rbSpostaRecordSuccessivo.TabStop = True
        Me.rbSpostaRecordSuccessivo.Text = "Record successivo"
        Me.rbSpostaRecordSuccessivo.UseVisualStyleBackColor = True
        '
        'rbRimanePosizioneCorrente
        '
        Me.rbRimanePosizioneCorrente.AutoSize = True
        Me.rbRimanePosizioneCorrente.Location = New System.Drawing.Point(22, 25)
        Me.rbRimanePosizioneCorrente.Name = "rbRimanePosizioneCorrente"
        Me.rbRimanePosizioneCorrente.Size = New System.Drawing.Size(175, 17)
        Me.rbRimanePosizioneCorrente.TabIndex = 0
        Me.rbRimanePosizioneCorrente.TabStop = True
        Me.rbRimanePosizioneCorrente.Text = "Rimane nella posizione corrente"
        Me.rbRimanePosizioneCorrente.UseVisualStyleBackColor = True
        '
        'txtCodiceBarre
        '
        Me.txtCodiceBarre.Location = New System.Drawing.Point(262, 105)
        Me.txtCodiceBarre.Name = "txtCodiceBarre"
        Me.txtCodiceBarre.Size = New System.Drawing.Size(173, 20)
        Me.txtCodiceBarre.TabIndex = 62
        Me.txtCodiceBarre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodiceBarre.Visible = False
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(262, 153)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(189, 29)
        Me.cmdTest.TabIndex = 64
        Me.cmdTest.Text = "Test funzionamento Scanner"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(295, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Codice a barre letto"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label4.Location = New System.Drawing.Point(259, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Leggere codice a barre tramite scanner"
        Me.Label4.Visible = False
        '
        'frmConfiguraScanner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 236)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.txtCodiceBarre)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbBaudRate)
        Me.Controls.Add(Me.cmbCOMPorts)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConfiguraScanner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazione Scanner"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox 'elenco baud rate disponibili per la porta seriale
    Friend WithEvents cmbCOMPorts As System.Windows.Forms.ComboBox 'elenco delle porte seriali disponibili 
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLeggiPrimoLibero As System.Windows.Forms.RadioButton
    Friend WithEvents rbLeggiPosizioneCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSpostaRecordSuccessivo As System.Windows.Forms.RadioButton
    Friend WithEvents rbRimanePosizioneCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents rbSpostaPrimoLibero As System.Windows.Forms.RadioButton
    Friend WithEvents txtCodiceBarre As System.Windows.Forms.TextBox
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
