''' <summary>
''' frmVarie with the backlight fields of VR record 2, which only the model with
''' Retroilluminazione (SMARTY, model 4) receives and sends.
''' </summary>
Public Class frmVarieSmarty

    Public Sub New()
        InitializeComponent()
        ' frmVarie's controls are already scaled to the screen's font (its design font is 6 x 13):
        ' what this form's InitializeComponent adds or moves after them takes the same factor.
        Dim fattore As New SizeF(CurrentAutoScaleDimensions.Width / 6, CurrentAutoScaleDimensions.Height / 13)
        grpIlluminazione.Scale(fattore)
        cmdSalva.Location = Point.Round(New PointF(cmdSalva.Left * fattore.Width, cmdSalva.Top * fattore.Height))
        ClientSize = Size.Round(New SizeF(ClientSize.Width * fattore.Width, ClientSize.Height * fattore.Height))
    End Sub

    Private Sub frmVarieSmarty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        numIlluminazione.Value = cfg.spegnimentoAutomatico.illuminazione
        numTempoIll.Value = cfg.spegnimentoAutomatico.tempo_ill
        grpIlluminazione.Visible = ModelloSelezionato.Retroilluminazione
    End Sub

    Protected Overrides Sub LeggiCampi()
        MyBase.LeggiCampi()
        cfg.spegnimentoAutomatico.illuminazione = numIlluminazione.Value
        cfg.spegnimentoAutomatico.tempo_ill = numTempoIll.Value
    End Sub

End Class
