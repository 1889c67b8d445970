<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisegni2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisegni2))
        Me.disegno = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.progressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblMatricola = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkDisegnoInizio = New System.Windows.Forms.CheckBox()
        Me.chkDisegnoFine = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.disegno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'disegno
        '
        Me.disegno.Location = New System.Drawing.Point(23, 91)
        Me.disegno.Name = "disegno"
        Me.disegno.Size = New System.Drawing.Size(275, 170)
        Me.disegno.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.disegno.TabIndex = 0
        Me.disegno.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(322, 135)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 38)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Annulla"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(322, 91)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 38)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Trasferisci"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progressBar1, Me.lblMatricola})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 316)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(447, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'progressBar1
        '
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'lblMatricola
        '
        Me.lblMatricola.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatricola.Name = "lblMatricola"
        Me.lblMatricola.Size = New System.Drawing.Size(0, 17)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(20, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(378, 44)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Il disegno da trasferire deve essere monocromatico ed avere le seguenti dimension" & _
            "i:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(322, 179)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 38)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Trasferisci disegno in Testa"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(322, 223)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 38)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "Trasferisci disegno in Coda"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(258, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "xx.xx"
        '
        'chkDisegnoInizio
        '
        Me.chkDisegnoInizio.AutoSize = True
        Me.chkDisegnoInizio.Location = New System.Drawing.Point(23, 267)
        Me.chkDisegnoInizio.Name = "chkDisegnoInizio"
        Me.chkDisegnoInizio.Size = New System.Drawing.Size(175, 17)
        Me.chkDisegnoInizio.TabIndex = 13
        Me.chkDisegnoInizio.Text = "Stampa disegno Inizio scontrino"
        Me.chkDisegnoInizio.UseVisualStyleBackColor = True
        '
        'chkDisegnoFine
        '
        Me.chkDisegnoFine.AutoSize = True
        Me.chkDisegnoFine.Location = New System.Drawing.Point(23, 290)
        Me.chkDisegnoFine.Name = "chkDisegnoFine"
        Me.chkDisegnoFine.Size = New System.Drawing.Size(171, 17)
        Me.chkDisegnoFine.TabIndex = 14
        Me.chkDisegnoFine.Text = "Stampa disegno Fine scontrino"
        Me.chkDisegnoFine.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(20, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(350, 33)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "(E' possibile selezionare un disegno di formato diverso, BelveTo provvederà al rid" & _
            "imensionamento)"
        '
        'frmDisegni2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 338)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkDisegnoFine)
        Me.Controls.Add(Me.chkDisegnoInizio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.disegno)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDisegni2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trasferimento disegni"
        CType(Me.disegno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents disegno As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents progressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblMatricola As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkDisegnoInizio As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisegnoFine As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
