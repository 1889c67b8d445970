' Downloads the configuration from a cash register over the serial port and shows the sections
' received. Ricezione builds a request from the "XD" prefix, DatiGlobali.matricolaCript and
' DatiGlobali.REV_BELVETO, then appends one converted flag per section, depending on the model and
' its revision. It sends the request through DatiGlobali.com and waits for the reply. It then
' drops the sections the selected model does not support, binds DatiGlobali.cfg.TabDati to the
' grid and calls SalvaConfigurazione.
Partial Public Class frmMain

#Region " Ricezione "

    Public Sub Ricezione()

        'Dichiaro le variabili locali
        Dim comando As String

        'Inizializzo variabili globali
        indiceOpzione = 0
        ' The file grid stays hidden until a configuration has been received and bound, so a
        ' failed download leaves it hidden.
        dgElencoFile.Visible = False
        ' The bar's upper bound comes from NumeroRecord(True), and its value is set back to 0 once
        ' the configuration arrives.
        progressBar1.Maximum = NumeroRecord(True)
        numMessaggi = 0
        'Inizializzo variabili locali
        DatiGlobali.pntMyDatiRx = 1
        DatiGlobali.MyDatiRx.Clear()
        Dim txArticoli As String

        'Apro la porta
        If OpenCom2(1) = False Then Exit Sub

        ' Timer1 is started only after OpenCom2 succeeds, and the 200 ms pause comes before the
        ' request is sent.
        Timer1.Start()
        System.Threading.Thread.Sleep(200)

        ' The article flag is kept in its own variable so the model checks below can override it
        ' with "0" before it is appended.
        txArticoli = DatiGlobali.ConvTF(DatiGlobali.serialP.txArticoli)
        comando = "XD" & DatiGlobali.matricolaCript & DatiGlobali.REV_BELVETO

        ' For example, a SMARTY with revApp 111 keeps the user's article choice, while revApp 112
        ' sends "0". SF always sends "0", and SEVEN_T and ONE send "0" only when oldHW is set.
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SMARTY And DatiGlobali.revApp >= 112 Then
            txArticoli = "0"
        End If
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE_LE And DatiGlobali.revApp >= 109 Then
            txArticoli = "0"
        End If
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SF Then
            txArticoli = "0"
        End If

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SEVEN_T And DatiGlobali.oldHW Then
            txArticoli = "0"
        End If

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE And DatiGlobali.oldHW Then
            txArticoli = "0"
        End If

        'Invio la trasmissione
        If DatiGlobali.ModelloSelezionato.OpzioniTrasferimento Then
            ' With transfer options, 18 flags are appended. These are the 16 used below, in the
            ' same order, plus Tastiera24 and Tastiera60 at the end.
            comando = comando & DatiGlobali.ConvTF(DatiGlobali.serialP.txIntestazione) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCortesia) & DatiGlobali.ConvTF(DatiGlobali.serialP.txReparti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txModificatori) & DatiGlobali.ConvTF(DatiGlobali.serialP.txPagamenti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txIva) & txArticoli & DatiGlobali.ConvTF(DatiGlobali.serialP.txOpzioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txAutorizzazioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txClienti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txRagioneSociale) & DatiGlobali.ConvTF(DatiGlobali.serialP.txMesPub) & DatiGlobali.ConvTF(DatiGlobali.serialP.txTastiera) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCassieri) & DatiGlobali.ConvTF(DatiGlobali.serialP.txFattura) & DatiGlobali.ConvTF(DatiGlobali.serialP.txVarie) & DatiGlobali.ConvTF(DatiGlobali.serialP.txTastiera24) & DatiGlobali.ConvTF(DatiGlobali.serialP.txTastiera60)
        Else
            ' Without transfer options, only ZERO7 from revision 191 and ONE from revision
            ' 117 get section flags. Any other register gets just the "XD" prefix, the serial and
            ' "04". The two conditions need different models, so the flags are never appended
            ' twice.
            If DatiGlobali.revApp >= 191 And DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO7 Then
                comando = comando & DatiGlobali.ConvTF(DatiGlobali.serialP.txIntestazione) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCortesia) & DatiGlobali.ConvTF(DatiGlobali.serialP.txReparti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txModificatori) & DatiGlobali.ConvTF(DatiGlobali.serialP.txPagamenti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txIva) & txArticoli & DatiGlobali.ConvTF(DatiGlobali.serialP.txOpzioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txAutorizzazioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txClienti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txRagioneSociale) & DatiGlobali.ConvTF(DatiGlobali.serialP.txMesPub) & DatiGlobali.ConvTF(DatiGlobali.serialP.txTastiera) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCassieri) & DatiGlobali.ConvTF(DatiGlobali.serialP.txFattura) & DatiGlobali.ConvTF(DatiGlobali.serialP.txVarie)
            End If
            If DatiGlobali.revApp >= 117 And DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE Then
                comando = comando & DatiGlobali.ConvTF(DatiGlobali.serialP.txIntestazione) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCortesia) & DatiGlobali.ConvTF(DatiGlobali.serialP.txReparti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txModificatori) & DatiGlobali.ConvTF(DatiGlobali.serialP.txPagamenti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txIva) & txArticoli & DatiGlobali.ConvTF(DatiGlobali.serialP.txOpzioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txAutorizzazioni) & DatiGlobali.ConvTF(DatiGlobali.serialP.txClienti) & DatiGlobali.ConvTF(DatiGlobali.serialP.txRagioneSociale) & DatiGlobali.ConvTF(DatiGlobali.serialP.txMesPub) & DatiGlobali.ConvTF(DatiGlobali.serialP.txTastiera) & DatiGlobali.ConvTF(DatiGlobali.serialP.txCassieri) & DatiGlobali.ConvTF(DatiGlobali.serialP.txFattura) & DatiGlobali.ConvTF(DatiGlobali.serialP.txVarie)
            End If
        End If

        ' SalvaConfigurazione runs only when both the transmission and RiceviCfg return True. In
        ' any other case only the label below is cleared.
        If DatiGlobali.com.Trasmetti(comando) Then
            If DatiGlobali.com.RiceviCfg() Then
                '***************************************************************************************
                progressBar1.Value = 0
                ' If cfg is Nothing after a successful receive, the grid stays hidden but
                ' SalvaConfigurazione is still called.
                If DatiGlobali.cfg IsNot Nothing Then
                    ' A section the model does not support is cleared both in its cfg property and
                    ' in its TabDati entry, so it is neither shown nor kept.
                    If DatiGlobali.ModelloSelezionato.MessaggioPubblicitario = False Then
                        DatiGlobali.cfg.MesPub = Nothing
                        DatiGlobali.cfg.TabDati(FILE_MESPUB) = Nothing
                    End If

                    If DatiGlobali.ModelloSelezionato.ConfigurazioneTastiera = False Then
                        DatiGlobali.cfg.Tastiera = Nothing
                        DatiGlobali.cfg.TabDati(FILE_TASTIERA) = Nothing
                    End If

                    If DatiGlobali.ModelloSelezionato.Cassieri = False Then
                        DatiGlobali.cfg.Cassieri = Nothing
                        ' Any exception raised while clearing the cashier entry in TabDati is
                        ' discarded, and the flow continues.
                        Try
                            DatiGlobali.cfg.TabDati(FILE_CASSIERI) = Nothing
                        Catch
                        End Try
                    End If

                    ' The second assignment replaces the first, so the grid ends up bound directly
                    ' to cfg.TabDati.
                    dgElencoFile.DataSource = TabDatiBindingSource
                    dgElencoFile.DataSource = DatiGlobali.cfg.TabDati
                    dgElencoFile.Visible = True
                End If
                '***************************************************************************************
                SalvaConfigurazione()
            End If
        End If

        ' This runs on every path except when OpenCom2 fails, because that case exits before this
        ' point.
        lblUltimoRecord.Text = ""

    End Sub
#End Region

End Class
