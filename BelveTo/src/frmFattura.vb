''' <summary>
''' Shows the invoice and receipt settings held in cfg.fattura and cfg.ricevuta, plus the external
''' printer type, in this form's controls, and copies them back when Salva is clicked. Load fills
''' every control, then hides both layout groups for SMARTY and ONE_LE. Save still writes every
''' field, so for those models the hidden values go back exactly as they were loaded. The form and
''' the code that later writes the file share the global cfg.
''' </summary>
Public Class frmFattura

    Private Sub frmFattura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FR record 1: printer type and invoice number.
        txtTipoStampante.Text = cfg.tipoStampanteEsterna
        ' A NumericUpDown throws when Value is set outside its Minimum to Maximum range, so each
        ' stored number must lie in its control's range or the load stops here.
        numNumero.Value = cfg.fattura.numero
        txtNumAlfa.Text = cfg.fattura.numAlfa
        ' FR record 2: invoice layout.
        chkFatStampaIntestazione.Checked = cfg.fattura.stampaIntestazione
        chkFatDoppiaCopia.Checked = cfg.fattura.doppiaCopia
        chkFatRichiestaFruitore.Checked = cfg.fattura.richiestaFruitore
        numFatIniHeader.Value = cfg.fattura.iniHeader
        numFatIniCliente.Value = cfg.fattura.iniCliente
        numFatIniData.Value = cfg.fattura.iniData
        numFatIniItem.Value = cfg.fattura.iniItem
        numFatFineItem.Value = cfg.fattura.fineItem
        numFatIniDetIva.Value = cfg.fattura.iniDetIva
        ' FR record 3: receipt layout.
        chkRicStampaIntestazione.Checked = cfg.ricevuta.stampaIntestazione
        chkRicDoppiaCopia.Checked = cfg.ricevuta.doppiaCopia
        numRicIniHeader.Value = cfg.ricevuta.iniHeader
        numRicIniItem.Value = cfg.ricevuta.iniItem
        numRicFineItem.Value = cfg.ricevuta.fineItem
        numRicIniDetIva.Value = cfg.ricevuta.iniDetIva

        ' SMARTY and ONE_LE take only FR record 1 (TrasferisciDati).
        If ModelloSelezionato.Modello = DatiModelli.SMARTY Or ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
            grpFattura.Visible = False
            grpRicevuta.Visible = False
        End If
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' Runs before any control is read, so whatever it does to this form's controls is in place
        ' when the values are copied below.
        PrendiNumeriScritti(Me)
        cfg.tipoStampanteEsterna = txtTipoStampante.Text
        cfg.fattura.numero = numNumero.Value
        ' numAlfa is one character; an empty box keeps the blank it starts with.
        cfg.fattura.numAlfa = txtNumAlfa.Text.PadRight(1)
        cfg.fattura.stampaIntestazione = chkFatStampaIntestazione.Checked
        cfg.fattura.doppiaCopia = chkFatDoppiaCopia.Checked
        cfg.fattura.richiestaFruitore = chkFatRichiestaFruitore.Checked
        cfg.fattura.iniHeader = numFatIniHeader.Value
        cfg.fattura.iniCliente = numFatIniCliente.Value
        cfg.fattura.iniData = numFatIniData.Value
        cfg.fattura.iniItem = numFatIniItem.Value
        cfg.fattura.fineItem = numFatFineItem.Value
        cfg.fattura.iniDetIva = numFatIniDetIva.Value
        cfg.ricevuta.stampaIntestazione = chkRicStampaIntestazione.Checked
        cfg.ricevuta.doppiaCopia = chkRicDoppiaCopia.Checked
        cfg.ricevuta.iniHeader = numRicIniHeader.Value
        cfg.ricevuta.iniItem = numRicIniItem.Value
        cfg.ricevuta.fineItem = numRicFineItem.Value
        cfg.ricevuta.iniDetIva = numRicIniDetIva.Value
        ' Called only after every field has been copied into cfg, so the file gets the whole set
        ' at once.
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
