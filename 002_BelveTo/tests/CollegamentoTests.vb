Imports System.IO
Imports Xunit
Imports BelveTo.My.MyProject

' The link with the register stand-in: connection test, receive, send, transfer options,
' function password and the code's own messages.
Public Class CollegamentoTests

    Private Shared ReadOnly Memoria() As String = {
        "HE;1;N;BAR SPORT               ;", "RP;1;FRUTTA;150;1;N;0;4000;9000;0;N;N;N;N;", "RP;2;PANE;90;1;N;0;4000;9000;0;N;N;N;N;",
        "IV;1;ALIQUOTA ORDINARIA      ;2200;"}

    <Fact>
    Public Sub OpenMostraMatricolaERevisione()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Memoria)
            Esegui(Sub() Forms.frmMain.OpenToolStripMenuItem.PerformClick())
            Esegui(Sub()
                       Assert.Equal("Matricola: SF0012345678", Forms.frmMain.lblMatricola.Text)
                       Assert.Equal("Revisione: REV#0215", Forms.frmMain.lblRevSW.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub RicezioneRiempieConfigurazioneEGriglia()
        AvvioTests.ScegliModello(7)
        Using r As New Registro(Memoria)
            Esegui(Sub()
                       serialP.txIntestazione = True
                       serialP.txReparti = True
                       serialP.txIva = True
                       Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick()
                       Assert.Equal("PANE", cfg.Reparti(1).Descrizione)
                       Assert.Equal("BAR SPORT               ", cfg.Intestazione(0).Descrizione)
                       Assert.True(Forms.frmMain.dgElencoFile.Visible)
                       Assert.Same(cfg.TabDati, Forms.frmMain.dgElencoFile.DataSource)
                   End Sub)
            Assert.Contains("<Descrizione>PANE</Descrizione>", File.ReadAllText(fileTemporaneo))
        End Using
    End Sub
End Class
