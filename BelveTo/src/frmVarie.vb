''' <summary>
''' Loads cfg's automatic-zeroing and automatic-switch-off settings (VR records 1 and 2) into the
''' form's controls and, on Salva, writes them back into cfg and saves it to fileTemporaneo.
''' </summary>
Public Class frmVarie

    Private Sub frmVarie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' VR record 1: automatic zeroing.
        chkAbilitato.Checked = cfg.azzeramentoAutomatico.abilitato
        numModalitaAzz.Value = cfg.azzeramentoAutomatico.modalità
        numOre.Value = cfg.azzeramentoAutomatico.ore
        numMinuti.Value = cfg.azzeramentoAutomatico.minuti
        ' VR record 2: automatic switch-off.
        numModalitaSpegn.Value = cfg.spegnimentoAutomatico.modalita
        numTempo.Value = cfg.spegnimentoAutomatico.tempo
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' PrendiNumeriScritti runs first, then the overridable LeggiCampi, so a subclass such as
        ' frmVarieSmarty stores its own fields in the same step; Serial then saves the whole cfg.
        PrendiNumeriScritti(Me)
        LeggiCampi()
        Serial(fileTemporaneo, cfg)
    End Sub

    ''' <summary>
    ''' Puts the fields into cfg; frmVarieSmarty adds its own.
    ''' </summary>
    Protected Overridable Sub LeggiCampi()
        cfg.azzeramentoAutomatico.abilitato = chkAbilitato.Checked
        cfg.azzeramentoAutomatico.modalità = numModalitaAzz.Value
        cfg.azzeramentoAutomatico.ore = numOre.Value
        cfg.azzeramentoAutomatico.minuti = numMinuti.Value
        cfg.spegnimentoAutomatico.modalita = numModalitaSpegn.Value
        cfg.spegnimentoAutomatico.tempo = numTempo.Value
    End Sub

End Class
