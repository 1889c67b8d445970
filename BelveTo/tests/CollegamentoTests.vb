Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' The link with the register stand-in: connection test, receive, send, transfer options,
' function password and the code's own messages.
Public Class CollegamentoTests

    Private Shared ReadOnly Memoria() As String = {
        "HE;1;N;BAR SPORT               ;", "RP;1;FRUTTA;150;1;N;0;4000;9000;0;N;N;N;N;", "RP;2;PANE;90;1;N;0;4000;9000;0;N;N;N;N;",
        "IV;1;ALIQUOTA ORDINARIA      ;2200;"}

    ' The sections that a new install transfers, as an SF-EP80 sends them and takes them back.
    Private Shared ReadOnly MemoriaSF() As String = {
        "HE;1;N;" & "BAR SPORT".PadRight(32), "HE;2;D;" & "VIA ROMA 1".PadRight(32),
        "TR;" & "GRAZIE E ARRIVEDERCI".PadRight(32) & ";1;N;",
        "RP;1;" & "FRUTTA".PadRight(24) & ";150;1;N;0;4000;10;N;S;200;N;N;",
        "RP;2;" & "PANE".PadRight(24) & ";90;2;S;100;9000;;S;N;;S;S;",
        "MD;1;SCONTO 10%      ;S;1000;5000;",
        "PG;1;CONTANTI        ;N;S;S;0;50000;1;N;N;N;" & Space(22) & ";",
        "PG;2;TICKET          ;S;N;N;2000;0;2;S;S;S;BUONO PASTO           ;",
        "IV;1;" & "ALIQUOTA ORDINARIA".PadRight(24) & ";2200;", "PZ;1;S;", "AU;1;S;1234;"}

    <Fact>
    Public Sub OpenMostraMatricolaERevisione()
        ' Each test picks its model before creating a Registro, so frmMain and cfg start from that
        ' model.
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Memoria)
            Esegui(Sub() Forms.frmMain.OpenToolStripMenuItem.PerformClick())
            Esegui(Sub()
                       Assert.Equal("Matricola: SF0012345678", Forms.frmMain.lblMatricola.Text)
                       Assert.Equal("Revisione: REV#0215", Forms.frmMain.lblRevSW.Text)
                   End Sub)
        End Using
    End Sub

    ' Options switched off in the register are switched off in the configuration received too.
    <Fact>
    Public Sub RicezioneRiempieConfigurazioneEGriglia()
        AvvioTests.ScegliModello(7)
        ' The two extra records cover the options set true below, which the receive must turn off
        ' again.
        Using r As New Registro(Memoria.Concat({"VR;1;N;0;0;0;", "FR;2;N;N;N;3;0;0;0;0;0;"}).ToArray)
            Esegui(Sub()
                       ' The sections that these records belong to are switched on. Both options
                       ' start as true, so the assertions can tell the received N values from
                       ' leftovers.
                       serialP.txIntestazione = True
                       serialP.txReparti = True
                       serialP.txIva = True
                       serialP.txVarie = True
                       serialP.txFattura = True
                       cfg.azzeramentoAutomatico.abilitato = True
                       cfg.fattura.doppiaCopia = True
                       Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick()
                       ' serialP is read by other tests and by Trasferisci, so these two sections
                       ' are switched off again right after the receive.
                       serialP.txVarie = False
                       serialP.txFattura = False
                       ' Or, not OrElse, is used here; both flags are read, and the assertion
                       ' fails if either one stayed true.
                       Assert.False(cfg.azzeramentoAutomatico.abilitato Or cfg.fattura.doppiaCopia)
                       Assert.Equal("PANE", cfg.Reparti(1).Descrizione)
                       Assert.Equal("BAR SPORT               ", cfg.Intestazione(0).Descrizione)
                       Assert.True(Forms.frmMain.dgElencoFile.Visible)
                       ' Assert.Same requires the same instance, so the grid is bound to
                       ' cfg.TabDati itself and not to a copy.
                       Assert.Same(cfg.TabDati, Forms.frmMain.dgElencoFile.DataSource)
                   End Sub)
            ' The receive also writes fileTemporaneo, and the test reads it here after Esegui has
            ' returned.
            Assert.Contains("<Descrizione>PANE</Descrizione>", File.ReadAllText(fileTemporaneo))
        End Using
    End Sub

    <Fact>
    Public Sub TrasferimentoRimetteInCassaLaConfigurazioneRicevuta()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(MemoriaSF)
            Esegui(Sub()
                       ' A new SerialParam replaces whatever sections an earlier test left in
                       ' serialP, so the receive asks for that object's own sections.
                       serialP = New SerialParam
                       Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick()
                   End Sub)
        End Using
        Using r As New Registro({})
            Dim trasferimento = Avvia(Sub() Forms.frmMain.TrasferimentoToolStripMenuItem.PerformClick())
            ' With no file chosen, the transfer asks to send Configurazione.xml. Rispondi answers
            ' Yes and returns the question's text.
            Assert.Equal("Non è stato selezionato alcun file. Trasferire il file 'Configurazione.xml' ?", Rispondi(DialogResult.Yes))
            Assert.Equal("Fine Trasmissione..... ", Rispondi())
            Attendi(trasferimento)
            Assert.Empty(MemoriaSF.Except(r.Righe()))
        End Using
    End Sub

    <Fact>
    Public Sub UnaSezioneEsclusaNonVieneNeChiestaNeInviata()
        AvvioTests.ScegliModello(7)
        ' A run before this one saved the header switched off.
        Esegui(Sub()
                   ' The setting is saved, so a later Reload reads the header as switched off, as
                   ' if a previous run had left it so.
                   BelveTo.My.Settings.checkIntestazione = False
                   BelveTo.My.Settings.Save()
               End Sub)
        Using r As New Registro(Memoria)
            Esegui(Sub()
                       Forms.frmMain.ToolStripButton5.PerformClick()
                       With Forms.frmOpzioniTrasferimento
                           ' Every checkbox on the options form is cleared except the header's, so
                           ' only the header section is asked for.
                           For Each c In .Controls.OfType(Of CheckBox)()
                               c.Checked = c Is .chkTrasfIntestazione
                           Next
                           .cmdRicevi.PerformClick()
                       End With
                       Assert.Equal("BAR SPORT               ", cfg.Intestazione(0).Descrizione)
                       ' No department records were asked for, so the first department keeps the
                       ' empty description that the model pick left.
                       Assert.Equal("", cfg.Reparti(0).Descrizione)
                   End Sub)

            ' The next run reads the options back.
            Esegui(Sub()
                       ' Reload reads the saved settings back, so the checkbox states asserted
                       ' next are the ones stored after cmdRicevi, not the form's current ones.
                       BelveTo.My.Settings.Reload()
                       Forms.frmMain.ToolStripButton4.PerformClick()
                       Assert.True(Forms.frmOpzioniTrasferimento.chkTrasfIntestazione.Checked)
                       Assert.False(Forms.frmOpzioniTrasferimento.chkTrasfReparti.Checked)
                   End Sub)
            ' The transmission shows message boxes, so it is started with Avvia. The first
            ' question is answered Yes without checking its text.
            Dim trasferimento = Avvia(Sub() Forms.frmOpzioniTrasferimento.cmdTrasmetti.PerformClick())
            Rispondi(DialogResult.Yes)
            Assert.Equal("Fine Trasmissione..... ", Rispondi())
            Attendi(trasferimento)
            Assert.Contains(r.Righe(), Function(x) x.StartsWith("HE;8;"))
            Assert.Equal(Memoria.Where(Function(x) x.StartsWith("RP")), r.Righe().Where(Function(x) x.StartsWith("RP")))
        End Using
    End Sub

    <Fact>
    Public Sub LaPasswordFunzioniArrivaAllaCassaEQuellaErrataVieneRifiutata()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Memoria)
            Esegui(Sub()
                       Forms.frmMain.AbilitazioneFunzioniConPasswordToolStripMenuItem.PerformClick()
                       With Forms.frmAbilitaFunzioni
                           For Each c In .Controls.OfType(Of CheckBox)()
                               ' Or is not short-circuited here; each box ends up checked only if
                               ' it is one of the three named boxes, and every other box is
                               ' cleared.
                               c.Checked = c Is .chkAbilita Or c Is .chkTrasfReparti Or c Is .chkTastiera60
                           Next
                           .txtPwd.Text = "12345"
                           .cmdTrasmetti.PerformClick()
                       End With
                   End Sub)
            Assert.Contains("VR;3;12345;001000000000000001", r.Righe())
        End Using

        ' A register that another password protects.
        Using r As New Registro({"HE;1;N;BAR SPORT               ;", "VR;3;99999;001000000000000001"})
            Dim ricezione = Avvia(Sub() Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick())
            Assert.Equal("Password errata!", Rispondi())
            Attendi(ricezione)
            Esegui(Sub() Assert.Equal("", cfg.Intestazione(0).Descrizione))
        End Using
    End Sub

    <Fact>
    Public Sub UnaCassaDiAltroModelloVieneRifiutata()
        AvvioTests.ScegliModello(7)
        ' Only the serial differs from the SF default, and model 7 refuses a register with this
        ' serial.
        Using r As New Registro(Memoria, "EP0012345678")
            Dim ricezione = Avvia(Sub() Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick())
            Assert.Equal("La macchina collegata è incompatibile con il modello selezionato!!!", Rispondi())
            Attendi(ricezione)
            Esegui(Sub()
                       Assert.Equal("", Forms.frmMain.lblMatricola.Text)
                       Assert.Equal("", cfg.Intestazione(0).Descrizione)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SenzaCassaLaCassaNonRisponde()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Memoria)
            ' The stand-in stops: the line is there, nobody is on it.
            Dim registratore = Process.GetProcessById(CInt(File.ReadAllLines(Path.Combine(r.Cartella, "pid"))(1)))
            registratore.Kill()
            registratore.WaitForExit()
            Dim apri = Avvia(Sub() Forms.frmMain.OpenToolStripMenuItem.PerformClick())
            ' The lines are joined with vbCrLf, so the comparison is exact, line endings included.
            Assert.Equal("La cassa non risponde" & vbCrLf & "- Verificare parametri di impostazione delle porte seriali" & vbCrLf & "- Attivare nella cassa la sequenza 720 MENU", Rispondi())
            Attendi(apri)
            Esegui(Sub() Assert.Equal("", Forms.frmMain.lblMatricola.Text))
        End Using
    End Sub
End Class
