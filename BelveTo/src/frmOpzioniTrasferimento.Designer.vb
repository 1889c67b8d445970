<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpzioniTrasferimento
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
        Me.chkTrasfIntestazione = New System.Windows.Forms.CheckBox()
        Me.chkTrasfCortesia = New System.Windows.Forms.CheckBox()
        Me.chkTrasfReparti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfModificatori = New System.Windows.Forms.CheckBox()
        Me.chkTrasfPagamenti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfIva = New System.Windows.Forms.CheckBox()
        Me.chkTrasfArticoli = New System.Windows.Forms.CheckBox()
        Me.chkTrasfOpzioni = New System.Windows.Forms.CheckBox()
        Me.chkTrasfAutorizzazioni = New System.Windows.Forms.CheckBox()
        Me.chkTrasfClienti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfRagioneSocialeClienti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfMessaggioPubblicitario = New System.Windows.Forms.CheckBox()
        Me.chkTrasfTastiera = New System.Windows.Forms.CheckBox()
        Me.chkTastiera24 = New System.Windows.Forms.CheckBox()
        Me.chkTastiera60 = New System.Windows.Forms.CheckBox()
        Me.chkTrasfCassieri = New System.Windows.Forms.CheckBox()
        Me.chkTrasfFattura = New System.Windows.Forms.CheckBox()
        Me.chkTrasfVarie = New System.Windows.Forms.CheckBox()
        Me.cmdTrasmetti = New System.Windows.Forms.Button()
        Me.cmdRicevi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkTrasfIntestazione
        '
        Me.chkTrasfIntestazione.AutoSize = True
        Me.chkTrasfIntestazione.Location = New System.Drawing.Point(26, 15)
        Me.chkTrasfIntestazione.Name = "chkTrasfIntestazione"
        Me.chkTrasfIntestazione.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfIntestazione.TabIndex = 0
        Me.chkTrasfIntestazione.Text = "Intestazione"
        Me.chkTrasfIntestazione.UseVisualStyleBackColor = True
        '
        'chkTrasfCortesia
        '
        Me.chkTrasfCortesia.AutoSize = True
        Me.chkTrasfCortesia.Location = New System.Drawing.Point(26, 40)
        Me.chkTrasfCortesia.Name = "chkTrasfCortesia"
        Me.chkTrasfCortesia.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfCortesia.TabIndex = 1
        Me.chkTrasfCortesia.Text = "Messaggio di cortesia"
        Me.chkTrasfCortesia.UseVisualStyleBackColor = True
        '
        'chkTrasfReparti
        '
        Me.chkTrasfReparti.AutoSize = True
        Me.chkTrasfReparti.Location = New System.Drawing.Point(26, 65)
        Me.chkTrasfReparti.Name = "chkTrasfReparti"
        Me.chkTrasfReparti.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfReparti.TabIndex = 2
        Me.chkTrasfReparti.Text = "Reparti"
        Me.chkTrasfReparti.UseVisualStyleBackColor = True
        '
        'chkTrasfModificatori
        '
        Me.chkTrasfModificatori.AutoSize = True
        Me.chkTrasfModificatori.Location = New System.Drawing.Point(26, 90)
        Me.chkTrasfModificatori.Name = "chkTrasfModificatori"
        Me.chkTrasfModificatori.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfModificatori.TabIndex = 3
        Me.chkTrasfModificatori.Text = "Modificatori"
        Me.chkTrasfModificatori.UseVisualStyleBackColor = True
        '
        'chkTrasfPagamenti
        '
        Me.chkTrasfPagamenti.AutoSize = True
        Me.chkTrasfPagamenti.Location = New System.Drawing.Point(26, 115)
        Me.chkTrasfPagamenti.Name = "chkTrasfPagamenti"
        Me.chkTrasfPagamenti.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfPagamenti.TabIndex = 4
        Me.chkTrasfPagamenti.Text = "Pagamenti"
        Me.chkTrasfPagamenti.UseVisualStyleBackColor = True
        '
        'chkTrasfIva
        '
        Me.chkTrasfIva.AutoSize = True
        Me.chkTrasfIva.Location = New System.Drawing.Point(26, 140)
        Me.chkTrasfIva.Name = "chkTrasfIva"
        Me.chkTrasfIva.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfIva.TabIndex = 5
        Me.chkTrasfIva.Text = "Iva"
        Me.chkTrasfIva.UseVisualStyleBackColor = True
        '
        'chkTrasfArticoli
        '
        Me.chkTrasfArticoli.AutoSize = True
        Me.chkTrasfArticoli.Location = New System.Drawing.Point(26, 165)
        Me.chkTrasfArticoli.Name = "chkTrasfArticoli"
        Me.chkTrasfArticoli.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfArticoli.TabIndex = 6
        Me.chkTrasfArticoli.Text = "Articoli"
        Me.chkTrasfArticoli.UseVisualStyleBackColor = True
        '
        'chkTrasfOpzioni
        '
        Me.chkTrasfOpzioni.AutoSize = True
        Me.chkTrasfOpzioni.Location = New System.Drawing.Point(26, 190)
        Me.chkTrasfOpzioni.Name = "chkTrasfOpzioni"
        Me.chkTrasfOpzioni.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfOpzioni.TabIndex = 7
        Me.chkTrasfOpzioni.Text = "Opzioni generali"
        Me.chkTrasfOpzioni.UseVisualStyleBackColor = True
        '
        'chkTrasfAutorizzazioni
        '
        Me.chkTrasfAutorizzazioni.AutoSize = True
        Me.chkTrasfAutorizzazioni.Location = New System.Drawing.Point(26, 215)
        Me.chkTrasfAutorizzazioni.Name = "chkTrasfAutorizzazioni"
        Me.chkTrasfAutorizzazioni.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfAutorizzazioni.TabIndex = 8
        Me.chkTrasfAutorizzazioni.Text = "Autorizzazioni"
        Me.chkTrasfAutorizzazioni.UseVisualStyleBackColor = True
        '
        'chkTrasfClienti
        '
        Me.chkTrasfClienti.AutoSize = True
        Me.chkTrasfClienti.Location = New System.Drawing.Point(26, 240)
        Me.chkTrasfClienti.Name = "chkTrasfClienti"
        Me.chkTrasfClienti.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfClienti.TabIndex = 9
        Me.chkTrasfClienti.Text = "Clienti"
        Me.chkTrasfClienti.UseVisualStyleBackColor = True
        '
        'chkTrasfRagioneSocialeClienti
        '
        Me.chkTrasfRagioneSocialeClienti.AutoSize = True
        Me.chkTrasfRagioneSocialeClienti.Location = New System.Drawing.Point(26, 265)
        Me.chkTrasfRagioneSocialeClienti.Name = "chkTrasfRagioneSocialeClienti"
        Me.chkTrasfRagioneSocialeClienti.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfRagioneSocialeClienti.TabIndex = 10
        Me.chkTrasfRagioneSocialeClienti.Text = "Ragione Sociale CLIENTI"
        Me.chkTrasfRagioneSocialeClienti.UseVisualStyleBackColor = True
        '
        'chkTrasfMessaggioPubblicitario
        '
        Me.chkTrasfMessaggioPubblicitario.AutoSize = True
        Me.chkTrasfMessaggioPubblicitario.Location = New System.Drawing.Point(228, 15)
        Me.chkTrasfMessaggioPubblicitario.Name = "chkTrasfMessaggioPubblicitario"
        Me.chkTrasfMessaggioPubblicitario.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfMessaggioPubblicitario.TabIndex = 11
        Me.chkTrasfMessaggioPubblicitario.Text = "Messaggio pubblicitario"
        Me.chkTrasfMessaggioPubblicitario.UseVisualStyleBackColor = True
        '
        'chkTrasfTastiera
        '
        Me.chkTrasfTastiera.AutoSize = True
        Me.chkTrasfTastiera.Location = New System.Drawing.Point(228, 40)
        Me.chkTrasfTastiera.Name = "chkTrasfTastiera"
        Me.chkTrasfTastiera.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfTastiera.TabIndex = 12
        Me.chkTrasfTastiera.Text = "Tastiera"
        Me.chkTrasfTastiera.UseVisualStyleBackColor = True
        '
        'chkTastiera24
        '
        Me.chkTastiera24.AutoSize = True
        Me.chkTastiera24.Location = New System.Drawing.Point(228, 65)
        Me.chkTastiera24.Name = "chkTastiera24"
        Me.chkTastiera24.Size = New System.Drawing.Size(150, 17)
        Me.chkTastiera24.TabIndex = 13
        Me.chkTastiera24.Text = "Tastiera (24 tasti)"
        Me.chkTastiera24.UseVisualStyleBackColor = True
        '
        'chkTastiera60
        '
        Me.chkTastiera60.AutoSize = True
        Me.chkTastiera60.Location = New System.Drawing.Point(228, 90)
        Me.chkTastiera60.Name = "chkTastiera60"
        Me.chkTastiera60.Size = New System.Drawing.Size(150, 17)
        Me.chkTastiera60.TabIndex = 14
        Me.chkTastiera60.Text = "Tastiera (60 tasti)"
        Me.chkTastiera60.UseVisualStyleBackColor = True
        '
        'chkTrasfCassieri
        '
        Me.chkTrasfCassieri.AutoSize = True
        Me.chkTrasfCassieri.Location = New System.Drawing.Point(228, 115)
        Me.chkTrasfCassieri.Name = "chkTrasfCassieri"
        Me.chkTrasfCassieri.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfCassieri.TabIndex = 15
        Me.chkTrasfCassieri.Text = "Operatori"
        Me.chkTrasfCassieri.UseVisualStyleBackColor = True
        '
        'chkTrasfFattura
        '
        Me.chkTrasfFattura.AutoSize = True
        Me.chkTrasfFattura.Location = New System.Drawing.Point(228, 140)
        Me.chkTrasfFattura.Name = "chkTrasfFattura"
        Me.chkTrasfFattura.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfFattura.TabIndex = 16
        Me.chkTrasfFattura.Text = "Fattura/Ricevuta"
        Me.chkTrasfFattura.UseVisualStyleBackColor = True
        '
        'chkTrasfVarie
        '
        Me.chkTrasfVarie.AutoSize = True
        Me.chkTrasfVarie.Location = New System.Drawing.Point(228, 165)
        Me.chkTrasfVarie.Name = "chkTrasfVarie"
        Me.chkTrasfVarie.Size = New System.Drawing.Size(150, 17)
        Me.chkTrasfVarie.TabIndex = 17
        Me.chkTrasfVarie.Text = "Varie"
        Me.chkTrasfVarie.UseVisualStyleBackColor = True
        '
        'cmdTrasmetti
        '
        Me.cmdTrasmetti.Location = New System.Drawing.Point(214, 200)
        Me.cmdTrasmetti.Name = "cmdTrasmetti"
        Me.cmdTrasmetti.Size = New System.Drawing.Size(149, 55)
        Me.cmdTrasmetti.TabIndex = 18
        Me.cmdTrasmetti.Text = "Invia alla cassa"
        Me.cmdTrasmetti.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdTrasmetti.UseVisualStyleBackColor = True
        '
        'cmdRicevi
        '
        Me.cmdRicevi.Location = New System.Drawing.Point(214, 261)
        Me.cmdRicevi.Name = "cmdRicevi"
        Me.cmdRicevi.Size = New System.Drawing.Size(149, 55)
        Me.cmdRicevi.TabIndex = 19
        Me.cmdRicevi.Text = "Ricevi dalla cassa"
        Me.cmdRicevi.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdRicevi.UseVisualStyleBackColor = True
        '
        'frmOpzioniTrasferimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 330)
        Me.Controls.Add(Me.cmdRicevi)
        Me.Controls.Add(Me.cmdTrasmetti)
        Me.Controls.Add(Me.chkTrasfVarie)
        Me.Controls.Add(Me.chkTrasfFattura)
        Me.Controls.Add(Me.chkTrasfCassieri)
        Me.Controls.Add(Me.chkTastiera60)
        Me.Controls.Add(Me.chkTastiera24)
        Me.Controls.Add(Me.chkTrasfTastiera)
        Me.Controls.Add(Me.chkTrasfMessaggioPubblicitario)
        Me.Controls.Add(Me.chkTrasfRagioneSocialeClienti)
        Me.Controls.Add(Me.chkTrasfClienti)
        Me.Controls.Add(Me.chkTrasfAutorizzazioni)
        Me.Controls.Add(Me.chkTrasfOpzioni)
        Me.Controls.Add(Me.chkTrasfArticoli)
        Me.Controls.Add(Me.chkTrasfIva)
        Me.Controls.Add(Me.chkTrasfPagamenti)
        Me.Controls.Add(Me.chkTrasfModificatori)
        Me.Controls.Add(Me.chkTrasfReparti)
        Me.Controls.Add(Me.chkTrasfCortesia)
        Me.Controls.Add(Me.chkTrasfIntestazione)
        Me.Name = "frmOpzioniTrasferimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni di trasferimento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkTrasfIntestazione As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfCortesia As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfReparti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfModificatori As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfPagamenti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfIva As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfArticoli As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfOpzioni As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfAutorizzazioni As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfClienti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfRagioneSocialeClienti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfMessaggioPubblicitario As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfTastiera As System.Windows.Forms.CheckBox
    Friend WithEvents chkTastiera24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTastiera60 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfCassieri As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfFattura As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfVarie As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTrasmetti As System.Windows.Forms.Button
    Friend WithEvents cmdRicevi As System.Windows.Forms.Button
End Class
