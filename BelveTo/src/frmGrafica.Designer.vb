<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrafica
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
        Me.chkScontrino = New System.Windows.Forms.CheckBox()
        Me.chkData = New System.Windows.Forms.CheckBox()
        Me.chkOra = New System.Windows.Forms.CheckBox()
        Me.chkTotale = New System.Windows.Forms.CheckBox()
        Me.chkReparti = New System.Windows.Forms.CheckBox()
        Me.chkCasuale = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.lblDa = New System.Windows.Forms.Label()
        Me.txtTesto1 = New System.Windows.Forms.TextBox()
        Me.lblA = New System.Windows.Forms.Label()
        Me.txtTesto2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTesto3 = New System.Windows.Forms.TextBox()
        Me.cmdTrasmetti = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkScontrino
        '
        Me.chkScontrino.AutoSize = True
        Me.chkScontrino.Location = New System.Drawing.Point(20, 12)
        Me.chkScontrino.Name = "chkScontrino"
        Me.chkScontrino.Size = New System.Drawing.Size(250, 17)
        Me.chkScontrino.TabIndex = 0
        Me.chkScontrino.UseVisualStyleBackColor = True
        '
        'chkData
        '
        Me.chkData.AutoSize = True
        Me.chkData.Location = New System.Drawing.Point(20, 35)
        Me.chkData.Name = "chkData"
        Me.chkData.Size = New System.Drawing.Size(250, 17)
        Me.chkData.TabIndex = 1
        Me.chkData.UseVisualStyleBackColor = True
        '
        'chkOra
        '
        Me.chkOra.AutoSize = True
        Me.chkOra.Location = New System.Drawing.Point(20, 58)
        Me.chkOra.Name = "chkOra"
        Me.chkOra.Size = New System.Drawing.Size(250, 17)
        Me.chkOra.TabIndex = 2
        Me.chkOra.UseVisualStyleBackColor = True
        '
        'chkTotale
        '
        Me.chkTotale.AutoSize = True
        Me.chkTotale.Location = New System.Drawing.Point(20, 81)
        Me.chkTotale.Name = "chkTotale"
        Me.chkTotale.Size = New System.Drawing.Size(250, 17)
        Me.chkTotale.TabIndex = 3
        Me.chkTotale.UseVisualStyleBackColor = True
        '
        'chkReparti
        '
        Me.chkReparti.AutoSize = True
        Me.chkReparti.Location = New System.Drawing.Point(20, 104)
        Me.chkReparti.Name = "chkReparti"
        Me.chkReparti.Size = New System.Drawing.Size(250, 17)
        Me.chkReparti.TabIndex = 4
        Me.chkReparti.UseVisualStyleBackColor = True
        '
        'chkCasuale
        '
        Me.chkCasuale.AutoSize = True
        Me.chkCasuale.Location = New System.Drawing.Point(20, 127)
        Me.chkCasuale.Name = "chkCasuale"
        Me.chkCasuale.Size = New System.Drawing.Size(250, 17)
        Me.chkCasuale.TabIndex = 5
        Me.chkCasuale.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Fascia"
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Location = New System.Drawing.Point(130, 162)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 21)
        Me.cmbTipo.TabIndex = 7
        '
        'lblDa
        '
        Me.lblDa.AutoSize = True
        Me.lblDa.Location = New System.Drawing.Point(17, 193)
        Me.lblDa.Name = "lblDa"
        Me.lblDa.Size = New System.Drawing.Size(21, 13)
        Me.lblDa.TabIndex = 8
        Me.lblDa.Text = "Da"
        '
        'txtTesto1
        '
        Me.txtTesto1.Location = New System.Drawing.Point(130, 190)
        Me.txtTesto1.Name = "txtTesto1"
        Me.txtTesto1.Size = New System.Drawing.Size(150, 20)
        Me.txtTesto1.TabIndex = 9
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Location = New System.Drawing.Point(17, 219)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(14, 13)
        Me.lblA.TabIndex = 10
        Me.lblA.Text = "A"
        '
        'txtTesto2
        '
        Me.txtTesto2.Location = New System.Drawing.Point(130, 216)
        Me.txtTesto2.Name = "txtTesto2"
        Me.txtTesto2.Size = New System.Drawing.Size(150, 20)
        Me.txtTesto2.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 245)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Disegno n."
        '
        'txtTesto3
        '
        Me.txtTesto3.Location = New System.Drawing.Point(130, 242)
        Me.txtTesto3.Name = "txtTesto3"
        Me.txtTesto3.Size = New System.Drawing.Size(50, 20)
        Me.txtTesto3.TabIndex = 13
        '
        'cmdTrasmetti
        '
        Me.cmdTrasmetti.Location = New System.Drawing.Point(322, 162)
        Me.cmdTrasmetti.Name = "cmdTrasmetti"
        Me.cmdTrasmetti.Size = New System.Drawing.Size(97, 38)
        Me.cmdTrasmetti.TabIndex = 14
        Me.cmdTrasmetti.Text = "Trasmetti"
        Me.cmdTrasmetti.UseVisualStyleBackColor = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(322, 206)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(97, 38)
        Me.cmdAnnulla.TabIndex = 15
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'frmGrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 280)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdTrasmetti)
        Me.Controls.Add(Me.txtTesto3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTesto2)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.txtTesto1)
        Me.Controls.Add(Me.lblDa)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkCasuale)
        Me.Controls.Add(Me.chkReparti)
        Me.Controls.Add(Me.chkTotale)
        Me.Controls.Add(Me.chkOra)
        Me.Controls.Add(Me.chkData)
        Me.Controls.Add(Me.chkScontrino)
        Me.Name = "frmGrafica"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazione grafica"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkScontrino As System.Windows.Forms.CheckBox
    Friend WithEvents chkData As System.Windows.Forms.CheckBox
    Friend WithEvents chkOra As System.Windows.Forms.CheckBox
    Friend WithEvents chkTotale As System.Windows.Forms.CheckBox
    Friend WithEvents chkReparti As System.Windows.Forms.CheckBox
    Friend WithEvents chkCasuale As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents lblDa As System.Windows.Forms.Label
    Friend WithEvents txtTesto1 As System.Windows.Forms.TextBox
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents txtTesto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTesto3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdTrasmetti As System.Windows.Forms.Button
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
End Class
