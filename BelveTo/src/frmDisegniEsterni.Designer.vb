<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisegniEsterni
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
        Me.lstDisegni = New System.Windows.Forms.ListBox()
        Me.disegno = New System.Windows.Forms.PictureBox()
        Me.cmdAggiungi = New System.Windows.Forms.Button()
        Me.cmdRimuovi = New System.Windows.Forms.Button()
        Me.cmdTrasferisci = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.progressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.openFile = New System.Windows.Forms.OpenFileDialog()
        CType(Me.disegno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(20, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(399, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Disegni da trasferire (numero - file):"
        '
        'lstDisegni
        '
        Me.lstDisegni.FormattingEnabled = True
        Me.lstDisegni.HorizontalScrollbar = True
        Me.lstDisegni.Location = New System.Drawing.Point(23, 34)
        Me.lstDisegni.Name = "lstDisegni"
        Me.lstDisegni.Size = New System.Drawing.Size(275, 108)
        Me.lstDisegni.TabIndex = 1
        '
        'disegno
        '
        Me.disegno.Location = New System.Drawing.Point(23, 152)
        Me.disegno.Name = "disegno"
        Me.disegno.Size = New System.Drawing.Size(275, 115)
        Me.disegno.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.disegno.TabIndex = 2
        Me.disegno.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(20, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(399, 36)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "xx.xx"
        '
        'cmdAggiungi
        '
        Me.cmdAggiungi.Location = New System.Drawing.Point(322, 34)
        Me.cmdAggiungi.Name = "cmdAggiungi"
        Me.cmdAggiungi.Size = New System.Drawing.Size(97, 38)
        Me.cmdAggiungi.TabIndex = 4
        Me.cmdAggiungi.Text = "Aggiungi..."
        Me.cmdAggiungi.UseVisualStyleBackColor = True
        '
        'cmdRimuovi
        '
        Me.cmdRimuovi.Location = New System.Drawing.Point(322, 78)
        Me.cmdRimuovi.Name = "cmdRimuovi"
        Me.cmdRimuovi.Size = New System.Drawing.Size(97, 38)
        Me.cmdRimuovi.TabIndex = 5
        Me.cmdRimuovi.Text = "Rimuovi"
        Me.cmdRimuovi.UseVisualStyleBackColor = True
        '
        'cmdTrasferisci
        '
        Me.cmdTrasferisci.Location = New System.Drawing.Point(322, 152)
        Me.cmdTrasferisci.Name = "cmdTrasferisci"
        Me.cmdTrasferisci.Size = New System.Drawing.Size(97, 38)
        Me.cmdTrasferisci.TabIndex = 6
        Me.cmdTrasferisci.Text = "Trasferisci"
        Me.cmdTrasferisci.UseVisualStyleBackColor = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(322, 196)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(97, 38)
        Me.cmdAnnulla.TabIndex = 7
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 316)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(447, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'progressBar1
        '
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'openFile
        '
        Me.openFile.FileName = ""
        '
        'frmDisegniEsterni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 338)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdTrasferisci)
        Me.Controls.Add(Me.cmdRimuovi)
        Me.Controls.Add(Me.cmdAggiungi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.disegno)
        Me.Controls.Add(Me.lstDisegni)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDisegniEsterni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trasferimento disegni"
        CType(Me.disegno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstDisegni As System.Windows.Forms.ListBox
    Friend WithEvents disegno As System.Windows.Forms.PictureBox
    Friend WithEvents cmdAggiungi As System.Windows.Forms.Button
    Friend WithEvents cmdRimuovi As System.Windows.Forms.Button
    Friend WithEvents cmdTrasferisci As System.Windows.Forms.Button
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents progressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents openFile As System.Windows.Forms.OpenFileDialog
End Class
