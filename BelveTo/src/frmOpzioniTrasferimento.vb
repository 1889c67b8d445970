''' <summary>
''' The sections that Trasmissione and Ricezione move (serialP.tx...), kept between runs in
''' My.Settings. frmMain shows or hides cmdTrasmetti and cmdRicevi after Show, by the way it opens
''' this form.
''' </summary>
Public Class frmOpzioniTrasferimento

    ''' <summary>
    ''' The saved settings are applied first and the model checks after them. NascondiSezione clears
    ''' the tick of every section the model lacks, so a True saved while another model was selected
    ''' is overwritten with False in both serialP and My.Settings when the form closes.
    ''' </summary>
    Private Sub frmOpzioniTrasferimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkTrasfIntestazione.Checked = My.Settings.checkIntestazione
        chkTrasfCortesia.Checked = My.Settings.checkCortesia
        chkTrasfReparti.Checked = My.Settings.checkReparti
        chkTrasfModificatori.Checked = My.Settings.checkModificatori
        chkTrasfPagamenti.Checked = My.Settings.checkPagamenti
        chkTrasfIva.Checked = My.Settings.checkIva
        chkTrasfArticoli.Checked = My.Settings.checkArticoli
        chkTrasfOpzioni.Checked = My.Settings.checkOpzioni
        chkTrasfAutorizzazioni.Checked = My.Settings.checkAutorizzazioni
        chkTrasfClienti.Checked = My.Settings.checkClienti
        chkTrasfRagioneSocialeClienti.Checked = My.Settings.checkRSC
        chkTrasfMessaggioPubblicitario.Checked = My.Settings.checkMespub
        chkTrasfTastiera.Checked = My.Settings.checkTastiera
        chkTastiera24.Checked = My.Settings.checkT24
        chkTastiera60.Checked = My.Settings.checkT60
        chkTrasfCassieri.Checked = My.Settings.checkOperatori
        chkTrasfFattura.Checked = My.Settings.checkFattura
        chkTrasfVarie.Checked = My.Settings.checkVarie

        ' The sections the model has, as frmAbilitaFunzioni shows them; one it lacks is not
        ' transferred.
        If ModelloSelezionato.Modello = DatiModelli.SMARTY Or ModelloSelezionato.Modello = DatiModelli.ZERO Or ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
            ' For example, with SMARTY selected and checkFattura saved as True, the invoice box
            ' loads ticked, is hidden and cleared here, and txFattura ends up False.
            NascondiSezione(chkTrasfFattura)
        End If
        ' Each of these three flags hides one section on its own, so a model can lack any mix of
        ' them.
        If ModelloSelezionato.ConfigurazioneTastiera = False Then NascondiSezione(chkTrasfTastiera)
        If ModelloSelezionato.MessaggioPubblicitario = False Then NascondiSezione(chkTrasfMessaggioPubblicitario)
        If ModelloSelezionato.Cassieri = False Then NascondiSezione(chkTrasfCassieri)
        ' Only SF keeps the 24- and 60-key boxes, and every other model hides and clears both. The
        ' relabel still runs for SF when ConfigurazioneTastiera is False and the keyboard box is
        ' already hidden.
        If ModelloSelezionato.Modello = DatiModelli.SF Then
            chkTrasfTastiera.Text = "Tastiera (40 tasti)"
        Else
            NascondiSezione(chkTastiera24)
            NascondiSezione(chkTastiera60)
        End If

        CaricaImmagineModelloTx(cmdTrasmetti)
        CaricaImmagineModelloRx(cmdRicevi)
    End Sub

    ''' <summary>
    ''' The user cannot untick a hidden box, so its tick is cleared here as well. Without this, a
    ''' stored True would still reach serialP on close.
    ''' </summary>
    Private Sub NascondiSezione(ByVal chk As CheckBox)
        chk.Visible = False
        chk.Checked = False
    End Sub

    ''' <summary>
    ''' Every way of closing the form keeps the choice: in serialP for the next transfer and in
    ''' My.Settings for the next run.
    ''' </summary>
    Private Sub frmOpzioniTrasferimento_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The check boxes still hold their state during FormClosing. A hidden section is read as
        ' False because NascondiSezione cleared it.
        serialP.txIntestazione = chkTrasfIntestazione.Checked
        serialP.txCortesia = chkTrasfCortesia.Checked
        serialP.txReparti = chkTrasfReparti.Checked
        serialP.txModificatori = chkTrasfModificatori.Checked
        serialP.txPagamenti = chkTrasfPagamenti.Checked
        serialP.txIva = chkTrasfIva.Checked
        serialP.txArticoli = chkTrasfArticoli.Checked
        serialP.txOpzioni = chkTrasfOpzioni.Checked
        serialP.txAutorizzazioni = chkTrasfAutorizzazioni.Checked
        serialP.txClienti = chkTrasfClienti.Checked
        serialP.txRagioneSociale = chkTrasfRagioneSocialeClienti.Checked
        serialP.txMesPub = chkTrasfMessaggioPubblicitario.Checked
        serialP.txTastiera = chkTrasfTastiera.Checked
        serialP.txTastiera24 = chkTastiera24.Checked
        serialP.txTastiera60 = chkTastiera60.Checked
        serialP.txCassieri = chkTrasfCassieri.Checked
        serialP.txFattura = chkTrasfFattura.Checked
        serialP.txVarie = chkTrasfVarie.Checked

        My.Settings.checkIntestazione = chkTrasfIntestazione.Checked
        My.Settings.checkCortesia = chkTrasfCortesia.Checked
        My.Settings.checkReparti = chkTrasfReparti.Checked
        My.Settings.checkModificatori = chkTrasfModificatori.Checked
        My.Settings.checkPagamenti = chkTrasfPagamenti.Checked
        My.Settings.checkIva = chkTrasfIva.Checked
        My.Settings.checkArticoli = chkTrasfArticoli.Checked
        My.Settings.checkOpzioni = chkTrasfOpzioni.Checked
        My.Settings.checkAutorizzazioni = chkTrasfAutorizzazioni.Checked
        My.Settings.checkClienti = chkTrasfClienti.Checked
        My.Settings.checkRSC = chkTrasfRagioneSocialeClienti.Checked
        My.Settings.checkMespub = chkTrasfMessaggioPubblicitario.Checked
        My.Settings.checkTastiera = chkTrasfTastiera.Checked
        My.Settings.checkT24 = chkTastiera24.Checked
        My.Settings.checkT60 = chkTastiera60.Checked
        My.Settings.checkOperatori = chkTrasfCassieri.Checked
        My.Settings.checkFattura = chkTrasfFattura.Checked
        My.Settings.checkVarie = chkTrasfVarie.Checked
        ' Without Save the values would last only for this run. With it, the next Load reads them
        ' back.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Closing applies the options (FormClosing) before the transfer starts.
    ''' </summary>
    Private Sub cmdTrasmetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrasmetti.Click
        Me.Close()
        ' frmMain is the default instance of the main form, and Trasmissione runs after Close has
        ' returned.
        frmMain.Trasmissione()
    End Sub

    Private Sub cmdRicevi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRicevi.Click
        Me.Close()
        ' Ricezione reads the same serialP flags, so the same close-then-call order applies.
        frmMain.Ricezione()
    End Sub

End Class
