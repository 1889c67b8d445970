<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbilitaFunzioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbilitaFunzioni))
        Me.chkAbilita = New System.Windows.Forms.CheckBox()
        Me.chkTastiera24 = New System.Windows.Forms.CheckBox()
        Me.chkTastiera60 = New System.Windows.Forms.CheckBox()
        Me.chkTrasfVarie = New System.Windows.Forms.CheckBox()
        Me.chkTrasfCassieri = New System.Windows.Forms.CheckBox()
        Me.chkTrasfFattura = New System.Windows.Forms.CheckBox()
        Me.chkTrasfTastiera = New System.Windows.Forms.CheckBox()
        Me.chkTrasfOpzioni = New System.Windows.Forms.CheckBox()
        Me.chkTrasfAutorizzazioni = New System.Windows.Forms.CheckBox()
        Me.chkTrasfIva = New System.Windows.Forms.CheckBox()
        Me.chkTrasfReparti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfModificatori = New System.Windows.Forms.CheckBox()
        Me.chkTrasfPagamenti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfIntestazione = New System.Windows.Forms.CheckBox()
        Me.chkTrasfCortesia = New System.Windows.Forms.CheckBox()
        Me.chkTrasfMessaggioPubblicitario = New System.Windows.Forms.CheckBox()
        Me.chkTrasfRagioneSocialeClienti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfClienti = New System.Windows.Forms.CheckBox()
        Me.chkTrasfArticoli = New System.Windows.Forms.CheckBox()
        Me.txtPwd = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdTrasmetti = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkAbilita
        '
        Me.chkAbilita.AutoSize = True
        Me.chkAbilita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAbilita.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.chkAbilita.Location = New System.Drawing.Point(89, 12)
        Me.chkAbilita.Name = "chkAbilita"
        Me.chkAbilita.Size = New System.Drawing.Size(209, 20)
        Me.chkAbilita.TabIndex = 0
        Me.chkAbilita.Tag = "1"
        Me.chkAbilita.Text = "Abilita richiesta password "
        Me.chkAbilita.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.chkAbilita.UseVisualStyleBackColor = True
        '
        'chkTastiera24
        '
        Me.chkTastiera24.AutoSize = True
        Me.chkTastiera24.Enabled = False
        Me.chkTastiera24.Location = New System.Drawing.Point(228, 186)
        Me.chkTastiera24.Name = "chkTastiera24"
        Me.chkTastiera24.Size = New System.Drawing.Size(107, 17)
        Me.chkTastiera24.TabIndex = 57
        Me.chkTastiera24.Text = "Tastiera (24 tasti)"
        Me.chkTastiera24.UseVisualStyleBackColor = True
        Me.chkTastiera24.Visible = False
        '
        'chkTastiera60
        '
        Me.chkTastiera60.AutoSize = True
        Me.chkTastiera60.Enabled = False
        Me.chkTastiera60.Location = New System.Drawing.Point(228, 212)
        Me.chkTastiera60.Name = "chkTastiera60"
        Me.chkTastiera60.Size = New System.Drawing.Size(107, 17)
        Me.chkTastiera60.TabIndex = 56
        Me.chkTastiera60.Text = "Tastiera (60 tasti)"
        Me.chkTastiera60.UseVisualStyleBackColor = True
        Me.chkTastiera60.Visible = False
        '
        'chkTrasfVarie
        '
        Me.chkTrasfVarie.AutoSize = True
        Me.chkTrasfVarie.Enabled = False
        Me.chkTrasfVarie.Location = New System.Drawing.Point(26, 368)
        Me.chkTrasfVarie.Name = "chkTrasfVarie"
        Me.chkTrasfVarie.Size = New System.Drawing.Size(50, 17)
        Me.chkTrasfVarie.TabIndex = 55
        Me.chkTrasfVarie.Text = "Varie"
        Me.chkTrasfVarie.UseVisualStyleBackColor = True
        '
        'chkTrasfCassieri
        '
        Me.chkTrasfCassieri.AutoSize = True
        Me.chkTrasfCassieri.Enabled = False
        Me.chkTrasfCassieri.Location = New System.Drawing.Point(228, 106)
        Me.chkTrasfCassieri.Name = "chkTrasfCassieri"
        Me.chkTrasfCassieri.Size = New System.Drawing.Size(69, 17)
        Me.chkTrasfCassieri.TabIndex = 54
        Me.chkTrasfCassieri.Text = "Operatori"
        Me.chkTrasfCassieri.UseVisualStyleBackColor = True
        Me.chkTrasfCassieri.Visible = False
        '
        'chkTrasfFattura
        '
        Me.chkTrasfFattura.AutoSize = True
        Me.chkTrasfFattura.Enabled = False
        Me.chkTrasfFattura.Location = New System.Drawing.Point(228, 81)
        Me.chkTrasfFattura.Name = "chkTrasfFattura"
        Me.chkTrasfFattura.Size = New System.Drawing.Size(107, 17)
        Me.chkTrasfFattura.TabIndex = 53
        Me.chkTrasfFattura.Text = "Fattura/Ricevuta"
        Me.chkTrasfFattura.UseVisualStyleBackColor = True
        '
        'chkTrasfTastiera
        '
        Me.chkTrasfTastiera.AutoSize = True
        Me.chkTrasfTastiera.Enabled = False
        Me.chkTrasfTastiera.Location = New System.Drawing.Point(228, 158)
        Me.chkTrasfTastiera.Name = "chkTrasfTastiera"
        Me.chkTrasfTastiera.Size = New System.Drawing.Size(64, 17)
        Me.chkTrasfTastiera.TabIndex = 52
        Me.chkTrasfTastiera.Text = "Tastiera"
        Me.chkTrasfTastiera.UseVisualStyleBackColor = True
        Me.chkTrasfTastiera.Visible = False
        '
        'chkTrasfOpzioni
        '
        Me.chkTrasfOpzioni.AutoSize = True
        Me.chkTrasfOpzioni.Enabled = False
        Me.chkTrasfOpzioni.Location = New System.Drawing.Point(26, 265)
        Me.chkTrasfOpzioni.Name = "chkTrasfOpzioni"
        Me.chkTrasfOpzioni.Size = New System.Drawing.Size(101, 17)
        Me.chkTrasfOpzioni.TabIndex = 51
        Me.chkTrasfOpzioni.Text = "Opzioni generali"
        Me.chkTrasfOpzioni.UseVisualStyleBackColor = True
        '
        'chkTrasfAutorizzazioni
        '
        Me.chkTrasfAutorizzazioni.AutoSize = True
        Me.chkTrasfAutorizzazioni.Enabled = False
        Me.chkTrasfAutorizzazioni.Location = New System.Drawing.Point(26, 291)
        Me.chkTrasfAutorizzazioni.Name = "chkTrasfAutorizzazioni"
        Me.chkTrasfAutorizzazioni.Size = New System.Drawing.Size(90, 17)
        Me.chkTrasfAutorizzazioni.TabIndex = 50
        Me.chkTrasfAutorizzazioni.Text = "Autorizzazioni"
        Me.chkTrasfAutorizzazioni.UseVisualStyleBackColor = True
        '
        'chkTrasfIva
        '
        Me.chkTrasfIva.AutoSize = True
        Me.chkTrasfIva.Enabled = False
        Me.chkTrasfIva.Location = New System.Drawing.Point(26, 238)
        Me.chkTrasfIva.Name = "chkTrasfIva"
        Me.chkTrasfIva.Size = New System.Drawing.Size(41, 17)
        Me.chkTrasfIva.TabIndex = 49
        Me.chkTrasfIva.Text = "Iva"
        Me.chkTrasfIva.UseVisualStyleBackColor = True
        '
        'chkTrasfReparti
        '
        Me.chkTrasfReparti.AutoSize = True
        Me.chkTrasfReparti.Enabled = False
        Me.chkTrasfReparti.Location = New System.Drawing.Point(26, 159)
        Me.chkTrasfReparti.Name = "chkTrasfReparti"
        Me.chkTrasfReparti.Size = New System.Drawing.Size(60, 17)
        Me.chkTrasfReparti.TabIndex = 48
        Me.chkTrasfReparti.Text = "Reparti"
        Me.chkTrasfReparti.UseVisualStyleBackColor = True
        '
        'chkTrasfModificatori
        '
        Me.chkTrasfModificatori.AutoSize = True
        Me.chkTrasfModificatori.Enabled = False
        Me.chkTrasfModificatori.Location = New System.Drawing.Point(26, 185)
        Me.chkTrasfModificatori.Name = "chkTrasfModificatori"
        Me.chkTrasfModificatori.Size = New System.Drawing.Size(80, 17)
        Me.chkTrasfModificatori.TabIndex = 47
        Me.chkTrasfModificatori.Text = "Modificatori"
        Me.chkTrasfModificatori.UseVisualStyleBackColor = True
        '
        'chkTrasfPagamenti
        '
        Me.chkTrasfPagamenti.AutoSize = True
        Me.chkTrasfPagamenti.Enabled = False
        Me.chkTrasfPagamenti.Location = New System.Drawing.Point(26, 212)
        Me.chkTrasfPagamenti.Name = "chkTrasfPagamenti"
        Me.chkTrasfPagamenti.Size = New System.Drawing.Size(76, 17)
        Me.chkTrasfPagamenti.TabIndex = 46
        Me.chkTrasfPagamenti.Text = "Pagamenti"
        Me.chkTrasfPagamenti.UseVisualStyleBackColor = True
        '
        'chkTrasfIntestazione
        '
        Me.chkTrasfIntestazione.AutoSize = True
        Me.chkTrasfIntestazione.Enabled = False
        Me.chkTrasfIntestazione.Location = New System.Drawing.Point(26, 106)
        Me.chkTrasfIntestazione.Name = "chkTrasfIntestazione"
        Me.chkTrasfIntestazione.Size = New System.Drawing.Size(83, 17)
        Me.chkTrasfIntestazione.TabIndex = 45
        Me.chkTrasfIntestazione.Text = "Intestazione"
        Me.chkTrasfIntestazione.UseVisualStyleBackColor = True
        '
        'chkTrasfCortesia
        '
        Me.chkTrasfCortesia.AutoSize = True
        Me.chkTrasfCortesia.Enabled = False
        Me.chkTrasfCortesia.Location = New System.Drawing.Point(26, 132)
        Me.chkTrasfCortesia.Name = "chkTrasfCortesia"
        Me.chkTrasfCortesia.Size = New System.Drawing.Size(128, 17)
        Me.chkTrasfCortesia.TabIndex = 44
        Me.chkTrasfCortesia.Text = "Messaggio di cortesia"
        Me.chkTrasfCortesia.UseVisualStyleBackColor = True
        '
        'chkTrasfMessaggioPubblicitario
        '
        Me.chkTrasfMessaggioPubblicitario.AutoSize = True
        Me.chkTrasfMessaggioPubblicitario.Enabled = False
        Me.chkTrasfMessaggioPubblicitario.Location = New System.Drawing.Point(228, 132)
        Me.chkTrasfMessaggioPubblicitario.Name = "chkTrasfMessaggioPubblicitario"
        Me.chkTrasfMessaggioPubblicitario.Size = New System.Drawing.Size(136, 17)
        Me.chkTrasfMessaggioPubblicitario.TabIndex = 43
        Me.chkTrasfMessaggioPubblicitario.Text = "Messaggio pubblicitario"
        Me.chkTrasfMessaggioPubblicitario.UseVisualStyleBackColor = True
        Me.chkTrasfMessaggioPubblicitario.Visible = False
        '
        'chkTrasfRagioneSocialeClienti
        '
        Me.chkTrasfRagioneSocialeClienti.AutoSize = True
        Me.chkTrasfRagioneSocialeClienti.Enabled = False
        Me.chkTrasfRagioneSocialeClienti.Location = New System.Drawing.Point(26, 343)
        Me.chkTrasfRagioneSocialeClienti.Name = "chkTrasfRagioneSocialeClienti"
        Me.chkTrasfRagioneSocialeClienti.Size = New System.Drawing.Size(148, 17)
        Me.chkTrasfRagioneSocialeClienti.TabIndex = 42
        Me.chkTrasfRagioneSocialeClienti.Text = "Ragione Sociale CLIENTI"
        Me.chkTrasfRagioneSocialeClienti.UseVisualStyleBackColor = True
        '
        'chkTrasfClienti
        '
        Me.chkTrasfClienti.AutoSize = True
        Me.chkTrasfClienti.Enabled = False
        Me.chkTrasfClienti.Location = New System.Drawing.Point(26, 318)
        Me.chkTrasfClienti.Name = "chkTrasfClienti"
        Me.chkTrasfClienti.Size = New System.Drawing.Size(54, 17)
        Me.chkTrasfClienti.TabIndex = 41
        Me.chkTrasfClienti.Text = "Clienti"
        Me.chkTrasfClienti.UseVisualStyleBackColor = True
        '
        'chkTrasfArticoli
        '
        Me.chkTrasfArticoli.AutoSize = True
        Me.chkTrasfArticoli.Enabled = False
        Me.chkTrasfArticoli.Location = New System.Drawing.Point(26, 81)
        Me.chkTrasfArticoli.Name = "chkTrasfArticoli"
        Me.chkTrasfArticoli.Size = New System.Drawing.Size(57, 17)
        Me.chkTrasfArticoli.TabIndex = 40
        Me.chkTrasfArticoli.Text = "Articoli"
        Me.chkTrasfArticoli.UseVisualStyleBackColor = True
        '
        'txtPwd
        '
        Me.txtPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.Location = New System.Drawing.Point(87, 38)
        Me.txtPwd.Mask = "99999"
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(48, 22)
        Me.txtPwd.TabIndex = 59
        Me.txtPwd.Tag = "1"
        Me.txtPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPwd.ValidatingType = GetType(Integer)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(141, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Password"
        '
        'cmdTrasmetti
        '
        Me.cmdTrasmetti.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdTrasmetti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrasmetti.Location = New System.Drawing.Point(214, 326)
        Me.cmdTrasmetti.Name = "cmdTrasmetti"
        Me.cmdTrasmetti.Size = New System.Drawing.Size(149, 55)
        Me.cmdTrasmetti.TabIndex = 61
        Me.cmdTrasmetti.Tag = "1"
        Me.cmdTrasmetti.Text = "Invia alla cassa"
        Me.cmdTrasmetti.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdTrasmetti.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(214, 266)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(149, 55)
        Me.Button13.TabIndex = 62
        Me.Button13.Tag = "1"
        Me.Button13.Text = "Esci"
        Me.Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button13.UseVisualStyleBackColor = False
        '
        'frmAbilitaFunzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 403)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.cmdTrasmetti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.chkTastiera24)
        Me.Controls.Add(Me.chkTastiera60)
        Me.Controls.Add(Me.chkTrasfVarie)
        Me.Controls.Add(Me.chkTrasfCassieri)
        Me.Controls.Add(Me.chkTrasfFattura)
        Me.Controls.Add(Me.chkTrasfTastiera)
        Me.Controls.Add(Me.chkTrasfOpzioni)
        Me.Controls.Add(Me.chkTrasfAutorizzazioni)
        Me.Controls.Add(Me.chkTrasfIva)
        Me.Controls.Add(Me.chkTrasfReparti)
        Me.Controls.Add(Me.chkTrasfModificatori)
        Me.Controls.Add(Me.chkTrasfPagamenti)
        Me.Controls.Add(Me.chkTrasfIntestazione)
        Me.Controls.Add(Me.chkTrasfCortesia)
        Me.Controls.Add(Me.chkTrasfMessaggioPubblicitario)
        Me.Controls.Add(Me.chkTrasfRagioneSocialeClienti)
        Me.Controls.Add(Me.chkTrasfClienti)
        Me.Controls.Add(Me.chkTrasfArticoli)
        Me.Controls.Add(Me.chkAbilita)
        Me.Name = "frmAbilitaFunzioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abilitazioni funzioni di modifica da PC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkAbilita As System.Windows.Forms.CheckBox
    Friend WithEvents chkTastiera24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTastiera60 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfVarie As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfCassieri As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfFattura As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfTastiera As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfOpzioni As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfAutorizzazioni As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfIva As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfReparti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfModificatori As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfPagamenti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfIntestazione As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfCortesia As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfMessaggioPubblicitario As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfRagioneSocialeClienti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfClienti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrasfArticoli As System.Windows.Forms.CheckBox
    Friend WithEvents txtPwd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdTrasmetti As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
End Class
