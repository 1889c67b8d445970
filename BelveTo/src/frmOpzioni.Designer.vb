<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpzioni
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
        Me.lstOpzioni = New System.Windows.Forms.CheckedListBox()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstOpzioni
        '
        Me.lstOpzioni.CheckOnClick = True
        Me.lstOpzioni.FormattingEnabled = True
        Me.lstOpzioni.Location = New System.Drawing.Point(12, 12)
        Me.lstOpzioni.Name = "lstOpzioni"
        Me.lstOpzioni.Size = New System.Drawing.Size(420, 424)
        Me.lstOpzioni.TabIndex = 0
        '
        'cmdSalva
        '
        Me.cmdSalva.Location = New System.Drawing.Point(12, 446)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(100, 28)
        Me.cmdSalva.TabIndex = 1
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'frmOpzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 486)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.lstOpzioni)
        Me.Name = "frmOpzioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica opzioni generali"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstOpzioni As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
End Class
