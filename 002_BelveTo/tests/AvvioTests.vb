Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' The start, the File menu and the saved link settings, through frmMain as the program joins it.
Public Class AvvioTests

    Public Shared Sub ScegliModello(ByVal modello As Short)
        Esegui(Sub() Forms.frmSelezionaModello.SelezionaModello(modello))
    End Sub

    ' My.Forms keeps one set of default instances a thread: these are the UI thread's.
    Public Shared ReadOnly Property Principale As frmMain
        Get
            Return Leggi(Function() Forms.frmMain)
        End Get
    End Property

    <Fact>
    Public Sub IlModelloSceltoMostraISuoiMenu()
        ScegliModello(7)
        Esegui(Sub()
                   Assert.True(Forms.frmMain.Visible)
                   Assert.Equal(7, cfg.Modello)
                   Assert.True(Forms.frmMain.CassieriToolStripMenuItem.Available)
                   Assert.True(Forms.frmMain.MessaggioPubblicitarioToolStripMenuItem1.Available)
                   Assert.True(Forms.frmMain.ClientiToolStripMenuItem.Enabled)
               End Sub)
        ScegliModello(9)
        Esegui(Sub()
                   Assert.Equal(9, cfg.Modello)
                   Assert.False(Forms.frmMain.CassieriToolStripMenuItem.Available)
                   Assert.False(Forms.frmMain.MessaggioPubblicitarioToolStripMenuItem1.Available)
                   Assert.False(Forms.frmMain.ClientiToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SalvaConNomeEApriRidannoLaConfigurazione()
        Dim nomeFile As String = Path.Combine(Cartella, "Negozio.xml")
        ScegliModello(7)
        Esegui(Sub()
                   cfg.Intestazione(0).Descrizione = "BAR SPORT"
                   cfg.Reparti(1).Descrizione = "PANE"
               End Sub)
        Dim salva = Avvia(Sub() Forms.frmMain.SalvaConNomeToolStripMenuItem.PerformClick())
        ScegliFile(Principale.saveFile, nomeFile)
        Attendi(salva)

        ScegliModello(7)
        Assert.Equal("", Leggi(Function() cfg.Reparti(1).Descrizione))
        Dim apri = Avvia(Sub() Forms.frmMain.ApriToolStripMenuItem.PerformClick())
        ScegliFile(Principale.openFile, nomeFile)
        Attendi(apri)
        Esegui(Sub()
                   Assert.Equal("BAR SPORT", cfg.Intestazione(0).Descrizione)
                   Assert.Equal("PANE", cfg.Reparti(1).Descrizione)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnFileCheNonEUnaConfigurazioneLasciaQuellaDiPrima()
        Dim nomeFile As String = Path.Combine(Cartella, "Altro.xml")
        File.WriteAllText(nomeFile, "<Altro/>")
        ScegliModello(7)
        Esegui(Sub() cfg.Reparti(0).Descrizione = "FRUTTA")
        Dim apri = Avvia(Sub() Forms.frmMain.ApriToolStripMenuItem.PerformClick())
        ScegliFile(Principale.openFile, nomeFile)
        Assert.Equal("Il file XML selezionato non contiene una configurazione ECR corretta!", Rispondi())
        Attendi(apri)
        Esegui(Sub()
                   Assert.Equal("FRUTTA", cfg.Reparti(0).Descrizione)
                   Assert.True(Forms.frmMain.RepartiToolStripMenuItem1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PortaEVelocitaTornanoAlProssimoAvvio()
        ScegliModello(7)
        Esegui(Sub()
                   Forms.frmMain.cmbCOMPorts.Text = "/dev/ttyPROVA"
                   Forms.frmMain.cmbBaudRate.Text = "19200"
                   Forms.frmMain.SalvaParametri()
                   Dim prossimo As New frmMain
                   prossimo.Show()
                   Assert.Equal("/dev/ttyPROVA", prossimo.cmbCOMPorts.Text)
                   Assert.Equal("19200", prossimo.cmbBaudRate.Text)
                   prossimo.Close()
               End Sub)
    End Sub
End Class
