Public Class frmVarieSmarty

    Private Sub frmVarieSmarty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' VR record 1: automatic zeroing.
        chkAbilitato.Checked = cfg.azzeramentoAutomatico.abilitato
        numModalitaAzz.Value = cfg.azzeramentoAutomatico.modalità
        numOre.Value = cfg.azzeramentoAutomatico.ore
        numMinuti.Value = cfg.azzeramentoAutomatico.minuti
        ' VR record 2: automatic switch-off, then the backlight fields.
        numModalitaSpegn.Value = cfg.spegnimentoAutomatico.modalita
        numTempo.Value = cfg.spegnimentoAutomatico.tempo
        numIlluminazione.Value = cfg.spegnimentoAutomatico.illuminazione
        numTempoIll.Value = cfg.spegnimentoAutomatico.tempo_ill
        ' Only the model with Retroilluminazione (SMARTY, model 4) receives and sends the backlight
        ' fields in VR record 2.
        grpIlluminazione.Visible = ModelloSelezionato.Retroilluminazione
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        cfg.azzeramentoAutomatico.abilitato = chkAbilitato.Checked
        cfg.azzeramentoAutomatico.modalità = numModalitaAzz.Value
        cfg.azzeramentoAutomatico.ore = numOre.Value
        cfg.azzeramentoAutomatico.minuti = numMinuti.Value
        cfg.spegnimentoAutomatico.modalita = numModalitaSpegn.Value
        cfg.spegnimentoAutomatico.tempo = numTempo.Value
        cfg.spegnimentoAutomatico.illuminazione = numIlluminazione.Value
        cfg.spegnimentoAutomatico.tempo_ill = numTempoIll.Value
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
