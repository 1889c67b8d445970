Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' The start, the File menu and the saved link settings, through frmMain as the program joins it.
Public Class AvvioTests

    ''' <summary>
    ''' Each test that drives frmMain calls this first. Picking a model again also resets the
    ''' configuration: after a second pick of model 7, the save-and-open test finds a department
    ''' description empty. The pick runs inside Esegui, like every other form access in these tests.
    ''' </summary>
    Public Shared Sub ScegliModello(ByVal modello As Short)
        Esegui(Sub() Forms.frmSelezionaModello.SelezionaModello(modello))
    End Sub

    ' My.Forms keeps one set of default instances a thread: these are the UI thread's.
    Public Shared ReadOnly Property Principale As frmMain
        Get
            ' The form is handed back to the test so that its dialogs, such as saveFile and
            ' openFile, can be passed to ScegliFile while a click waits on them.
            Return Leggi(Function() Forms.frmMain)
        End Get
    End Property

    <Fact>
    Public Sub IlModelloSceltoMostraISuoiMenu()
        ' Model 7 must show the cashier and advertising menus and enable Clienti. Model 9, picked
        ' next in the same test, must hide and disable them again, so each pick has to set these
        ' menus both ways.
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
        ' The file name is fixed inside the shared Cartella, so the open step below reads back
        ' exactly the file that Save As wrote.
        Dim nomeFile As String = Path.Combine(Cartella, "Negozio.xml")
        ScegliModello(7)
        Esegui(Sub()
                   cfg.Intestazione(0).Descrizione = "BAR SPORT"
                   cfg.Reparti(1).Descrizione = "PANE"
               End Sub)
        ' Save As blocks on its modal save dialog, so the click is started with Avvia and awaited
        ' only after ScegliFile has picked the file in that dialog.
        Dim salva = Avvia(Sub() Forms.frmMain.SalvaConNomeToolStripMenuItem.PerformClick())
        ScegliFile(Principale.saveFile, nomeFile)
        Attendi(salva)

        ' Picking model 7 again empties the department descriptions, as the next assertion checks.
        ' The values seen after Apri can then only have come from the saved file.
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
        ' The file is valid XML with another root. The open must end with the program's own
        ' message, and the configuration and the menus must stay as they were.
        File.WriteAllText(nomeFile, "<Altro/>")
        ScegliModello(7)
        Esegui(Sub() cfg.Reparti(0).Descrizione = "FRUTTA")
        Dim apri = Avvia(Sub() Forms.frmMain.ApriToolStripMenuItem.PerformClick())
        ScegliFile(Principale.openFile, nomeFile)
        Assert.Equal("Il file XML selezionato non contiene una configurazione ECR corretta!", Rispondi())
        Attendi(apri)
        Esegui(Sub()
                   Assert.Equal("FRUTTA", cfg.Reparti(0).Descrizione)
                   ' The Reparti menu is still enabled, so the refused open left the model's menus
                   ' alone.
                   Assert.True(Forms.frmMain.RepartiToolStripMenuItem1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PortaEVelocitaTornanoAlProssimoAvvio()
        ScegliModello(7)
        Esegui(Sub()
                   ' No machine has this port name, so the new window can show it only if
                   ' SalvaParametri saved it.
                   Forms.frmMain.cmbCOMPorts.Text = "/dev/ttyPROVA"
                   Forms.frmMain.cmbBaudRate.Text = "19200"
                   Forms.frmMain.SalvaParametri()
                   ' A second frmMain is built directly instead of using the default instance, so
                   ' it loads the saved parameters as a fresh start would.
                   Dim prossimo As New frmMain
                   prossimo.Show()
                   Assert.Equal("/dev/ttyPROVA", prossimo.cmbCOMPorts.Text)
                   Assert.Equal("19200", prossimo.cmbBaudRate.Text)
                   ' Disposed, not closed: closing frmMain ends the program.
                   prossimo.Dispose()
               End Sub)
    End Sub

    ' BelveTo started as a user starts it, its model picked, then its main window closed with the
    ' close box: the program ends, as Esci ends it, having written the link settings.
    <Fact>
    Public Sub ChiudereLaFinestraPrincipaleTerminaIlProgramma()
        Using r As New Registro({})
            ' Under Mono on Linux the drive letter and the backslashes are ordinary file-name
            ' characters. This is therefore one file directly in r.Cartella, which is the working
            ' directory of the program started below.
            Dim parametri As String = Path.Combine(r.Cartella, "C:\BelveTo\SerialParam.xml")
            File.WriteAllText(parametri, "<SerialParam><SerialPort>" & r.Porta & "</SerialPort><Baudrate>9600</Baudrate></SerialParam>")
            ' The write time is set back, so the check at the end sees a later time only if the
            ' program rewrote the file while ending.
            File.SetLastWriteTime(parametri, New Date(2000, 1, 1))
            ' The program's own assembly runs under mono as a separate process, so ending it does
            ' not end the test run.
            Dim info As New ProcessStartInfo("mono", """" & GetType(frmMain).Assembly.Location & """")
            info.UseShellExecute = False
            info.WorkingDirectory = r.Cartella
            Dim belveto As Process = Process.Start(info)
            ' This process's own main window, the other tests', is hidden: the one on the display
            ' is the started program's.
            Esegui(Sub() Forms.frmMain.Hide())
            Try
                ' xdotool waits until the model-selection window is visible, then double-clicks a
                ' fixed point inside it. The test checks only that the main window then appears,
                ' not which model the point picked.
                Xdotool("search --sync --onlyvisible --name ""BelveTo - Modello"" mousemove --window %1 60 41 click --repeat 2 --delay 100 1")
                ' xdotool prints the main window's id as text; it is trimmed and converted for
                ' ChiudiFinestra.
                ChiudiFinestra(CLng(Xdotool("search --sync --onlyvisible --name MenuStrip1").Trim()))
                ' The program has thirty seconds to end after its window closes; the message names
                ' the failure if it does not.
                Assert.True(belveto.WaitForExit(30000), "BelveTo did not end")
                Assert.True(File.GetLastWriteTime(parametri) > New Date(2000, 1, 1))
            Finally
                ' A program still running after a failed assertion is killed, so it does not
                ' outlive the test.
                If Not belveto.HasExited Then belveto.Kill()
            End Try
        End Using
    End Sub
End Class
