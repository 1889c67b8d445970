' Handles the main form's menu items and toolbar buttons, mostly by showing other forms. A few
' handlers also change shared settings or the serial link. Several toolbar buttons forward to the
' matching menu handler, so both entry points run one code path. The drawing-transfer handlers
' pick a BMP through the shared openFile dialog, store its path in fileDisegno and then show a
' drawing form. The two protocol items are kept opposite to each other, and each writes the
' matching protocol to serialP.Protocollo.
Option Strict Off

Partial Public Class frmMain

    Private Sub CassieriToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CassieriToolStripMenuItem.Click
        ' Reloads DatiGlobali.cfg from the temporary file before the cashier form opens, passing
        ' the current cfg in and replacing it with the result.
        DatiGlobali.cfg = DatiGlobali.DeSerial(DatiGlobali.fileTemporaneo, DatiGlobali.cfg)
        frmCassieri.Show()

    End Sub
    Private Sub TastieraToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TastieraToolStripMenuItem1.Click
        ' KEY_8x5 opens the 8x5 layout and KEY_7x8 the 56-key one. Any other value, including 0,
        ' falls through to 5x8.
        If ModelloSelezionato.Tastiera = DatiModelli.KEY_8x5 Then
            frmTastiera8x5.Show()
        ElseIf ModelloSelezionato.Tastiera = DatiModelli.KEY_7x8 Then
            frmTastiera56.Show()
        Else
            frmTastiera5x8.Show()
        End If
    End Sub
    Private Sub Tastiera24TastiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tastiera24TastiToolStripMenuItem.Click
        frmTastiera24.Show()

    End Sub
    Private Sub Tastiera60TastiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tastiera60TastiToolStripMenuItem.Click
        frmTastiera60.Show()

    End Sub
    Private Sub IvaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IvaToolStripMenuItem.Click
        frmIva.Show()
    End Sub
    Private Sub ArticoliToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArticoliToolStripMenuItem1.Click
        frmArticoli.Show()
    End Sub
    Private Sub OpzioniGeneraliToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpzioniGeneraliToolStripMenuItem1.Click
        frmOpzioni.Show()
    End Sub
    Private Sub AutorizzazioniToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutorizzazioniToolStripMenuItem1.Click
        frmAutorizzazioni.Show()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Parameters are saved and the link is closed here because End stops the process at once,
        ' without raising the forms' closing events.
        SalvaParametri()
        com.FineLD()
        'Fine la comunicazione
        End
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' One options form serves transmit, receive and plain settings. The button visibility set
        ' after Show decides which action the user can start.
        frmOpzioniTrasferimento.Show()
        frmOpzioniTrasferimento.cmdTrasmetti.Visible = True
        frmOpzioniTrasferimento.cmdRicevi.Visible = False
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Same form as above, but only the receive button is left visible.
        frmOpzioniTrasferimento.Show()
        frmOpzioniTrasferimento.cmdTrasmetti.Visible = False
        frmOpzioniTrasferimento.cmdRicevi.Visible = True
    End Sub

    Private Sub cmdApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdApri.Click
        ' Forwards with the same sender and e, so the button and the menu item behave identically.
        ApriToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        SalvaToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Forwards to the open handler, like the other toolbar shortcuts.
        OpenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' Parameters are saved before the close handler runs.
        SalvaParametri()
        CloseToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub TrasferimentoDisegniToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrasferimentoDisegniToolStripMenuItem.Click
        ' Reuses the toolbar handler, so the model-dependent choice of drawing form applies here
        ' too.
        tsbDisegno_Click(sender, e)
    End Sub

    Private Sub TrasferimentoDisegniCon740E741ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrasferimentoDisegniCon740E741ToolStripMenuItem.Click
        ' FileName is cleared first, so an empty name after ShowDialog means the dialog was
        ' cancelled. The dialog's return value is not checked.
        openFile.Filter = "BMP files (*.bmp)| *.bmp"
        openFile.FileName = ""
        openFile.ShowDialog()
        If openFile.FileName <> "" Then
            ' The chosen path is stored in the shared fileDisegno before the drawing form is
            ' shown.
            fileDisegno = openFile.FileName
            frmDisegni.Show()
        End If
    End Sub

    Private Sub OpzioniTrasferimentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpzioniTrasferimentoToolStripMenuItem.Click
        frmOpzioniTrasferimento.Show()
        frmOpzioniTrasferimento.cmdTrasmetti.Visible = False
        frmOpzioniTrasferimento.cmdRicevi.Visible = False
    End Sub

    Private Sub tsbDisegno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisegno.Click
        ' Models flagged NewDisegno1 or NewDisegno2 use frmDisegni2, and all others use
        ' frmDisegni. Or evaluates both flags.
        If ModelloSelezionato.NewDisegno1 Or ModelloSelezionato.NewDisegno2 Then

            openFile.Filter = "BMP files (*.bmp)| *.bmp"
            openFile.FileName = ""
            openFile.ShowDialog()
            If openFile.FileName <> "" Then
                fileDisegno = openFile.FileName
                frmDisegni2.Show()
            Else
                ' In this branch a cancelled dialog also calls com.FineLD. The other branch just
                ' returns.
                com.FineLD()
            End If
        Else
            openFile.Filter = "BMP files (*.bmp)| *.bmp"
            openFile.FileName = ""
            openFile.ShowDialog()
            If openFile.FileName <> "" Then
                fileDisegno = openFile.FileName
                frmDisegni.Show()
            End If
        End If
    End Sub

    Private Sub VarieToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VarieToolStripMenuItem.Click
        ' Only SMARTY and ONE_LE use the Smarty variant of the miscellaneous settings form.
        If ModelloSelezionato.Modello = DatiModelli.SMARTY Or ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
            frmVarieSmarty.Show()
        Else
            frmVarie.Show()
        End If
    End Sub

    Private Sub FatturaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FatturaToolStripMenuItem.Click
        frmFattura.Show()
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ' The model list, image and last-record label are cleared before switching to model
        ' selection.
        dgElencoFile.Visible = False
        imgModello.Image = Nothing
        lblUltimoRecord.Text = ""
        frmSelezionaModello.Show()
        ' The form is hidden rather than closed, so this instance and its fields stay alive while
        ' frmSelezionaModello is shown.
        Me.Hide()
    End Sub
    Private Sub NuovaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NuovaToolStripMenuItem.Click
        NuovaConfig()

    End Sub

    Private Sub tsbArticoliEsp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArticoliEsp.Click
        frmArticoliEsp.Show()
    End Sub

    Private Sub ProtXonXoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtXonXoff.CheckedChanged
        ' The two protocol items stay opposite. For example, checking XON/XOFF unchecks ProtSimT
        ' and sets PROT_XON_XOFF, and unchecking it selects keyboard simulation. This also runs
        ' when ProtSimT_Click changes ProtXonXoff.Checked. Setting ProtSimT.Checked from code does
        ' not raise ProtSimT.Click, so the two handlers don't loop.
        ProtSimT.Checked = Not ProtXonXoff.Checked
        If ProtXonXoff.Checked Then
            serialP.Protocollo = PROT_XON_XOFF
        Else
            serialP.Protocollo = PROT_SIMULAZIONE_TASTIERA
        End If
    End Sub

    Private Sub ProtSimT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtSimT.Click
        ' Changing ProtXonXoff.Checked here raises its CheckedChanged handler when the value
        ' actually changes. That handler writes the same protocol again and gives ProtSimT the
        ' value it already has.
        ProtXonXoff.Checked = Not ProtSimT.Checked
        If ProtSimT.Checked Then
            serialP.Protocollo = PROT_SIMULAZIONE_TASTIERA
        Else
            serialP.Protocollo = PROT_XON_XOFF
        End If
    End Sub

    Private Sub RitardoTxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RitardoTxToolStripMenuItem.Click
        ' Copies the item's current check state into serialP. Nothing else is changed.
        serialP.RitardoTx = RitardoTxToolStripMenuItem.Checked

    End Sub

    Private Sub VenditaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VenditaToolStripMenuItem.Click
        ' Parameters are saved before the sale form opens.
        SalvaParametri()
        frmVendita.Show()

    End Sub

    Private Sub mnuConfiguraScanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfiguraScanner.Click
        frmConfiguraScanner.Show()
    End Sub

    Private Sub AbilitaScannerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbilitaScannerToolStripMenuItem.Click
        ' Mirrors the menu check state into serialP.ScannerAbilitato.
        serialP.ScannerAbilitato = AbilitaScannerToolStripMenuItem.Checked
    End Sub

    Private Sub AbilitazioneFunzioniConPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbilitazioneFunzioniConPasswordToolStripMenuItem.Click
        frmAbilitaFunzioni.Show()
    End Sub

    Private Sub ConfigurazioneGraficaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazioneGraficaToolStripMenuItem.Click
        frmGrafica.Show()
    End Sub

    Private Sub TrasferimentoDisegniToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrasferimentoDisegniToolStripMenuItem1.Click
        frmDisegniEsterni.Show()
    End Sub

    Private Sub cmbCOMPorts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCOMPorts.TextChanged
        ' TextChanged fires on every edit, including partial typing, so portaSeriale always holds
        ' the raw combo text, unvalidated.
        portaSeriale = cmbCOMPorts.Text
    End Sub

    Private Sub cmbBaudRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaudRate.TextChanged
        ' Like the port, baudRate takes the raw combo text on each change, relying on implicit
        ' conversion under Option Strict Off.
        baudRate = cmbBaudRate.Text
    End Sub

End Class
