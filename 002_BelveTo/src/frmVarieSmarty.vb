''' <summary>
''' frmVarie with the backlight fields of VR record 2, which only the model with
''' Retroilluminazione (SMARTY, model 4) receives and sends.
''' </summary>
Public Class frmVarieSmarty

    Public Sub New()
        InitializeComponent()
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
