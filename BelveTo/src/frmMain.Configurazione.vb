Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class frmMain

#Region " Configurazione "

    ''' <summary>
    ''' Makes an empty configuration for the selected model, with one record for every slot the
    ''' model has, and enables the menus the model allows. Progetto.Attiva calls it.
    ''' </summary>
    Public Sub NuovaConfig()
        Dim i As Short
        Dim maxRec() As Short = DatiGlobali.ModelloSelezionato.maxRecord

        DatiGlobali.cfg = New ConfigurazioneECR
        DatiGlobali.fileSelezionato = ""

        With DatiGlobali.cfg
            For i = 0 To maxRec(FILE_INTESTAZIONE) - 1
                .Intestazione(i) = New Intestazione
            Next
            ' One courtesy line, or four, as the model prints them.
            ReDim DatiGlobali.cfg.Cortesia(DatiGlobali.ModelloSelezionato.QuanteRigheCortesia - 1)
            For i = 0 To .Cortesia.Length - 1
                .Cortesia(i) = New Cortesia
            Next
            For i = 0 To maxRec(FILE_REPARTI) - 1
                .Reparti(i) = New Reparto
            Next
            For i = 0 To maxRec(FILE_MODIFICATORI) - 1
                .Modificatori(i) = New Modificatori
            Next
            For i = 0 To maxRec(FILE_PAGAMENTI) - 1
                .Pagamenti(i) = New Pagamenti
                ' TrasferisciDati pads this text, so it must not stay Nothing.
                .Pagamenti(i).DescrBuoniMensa = ""
            Next
            For i = 0 To maxRec(FILE_IVA) - 1
                .Iva(i) = New Iva
            Next
            For i = 0 To maxRec(FILE_ARTICOLI) - 1
                .Articoli(i) = New Articoli
            Next
            ' Options and authorizations are numbered from 1, as the register numbers them.
            For i = 0 To maxRec(FILE_OPZIONI) - 1
                .OpzioniGenerali(i) = New OpzioniGenerali
                .OpzioniGenerali(i).Indice = i + 1
            Next
            For i = 0 To maxRec(FILE_AUTORIZZAZIONI) - 1
                .Autorizzazioni(i) = New Autorizzazioni
                .Autorizzazioni(i).Indice = i + 1
            Next
            For i = 0 To maxRec(FILE_CLIENTI) - 1
                .Clienti(i) = New Clienti
            Next
            For i = 0 To maxRec(FILE_MESPUB) - 1
                .MesPub(i) = New MesPub
            Next
            For i = 0 To maxRec(FILE_TASTIERA) - 1
                .Tastiera(i) = NuovoTasto(i)
            Next
            For i = 0 To maxRec(FILE_CASSIERI) - 1
                .Cassieri(i) = New Cassieri
            Next
            ' Only SF has the 24 and 60 key keyboards.
            If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SF Then
                For i = 0 To .Tastiera24.Length - 1
                    .Tastiera24(i) = NuovoTasto(i)
                Next
                For i = 0 To .Tastiera60.Length - 1
                    .Tastiera60(i) = NuovoTasto(i)
                Next
            End If
        End With

        dgElencoFile.Visible = False
        AbilitaMenu()
        SalvaConfigurazione()
    End Sub

    ''' <summary>
    ''' A key not programmed yet: "NUL", the register's key with no function.
    ''' </summary>
    Private Function NuovoTasto(ByVal i As Short) As Tastiera
        NuovoTasto = New Tastiera
        NuovoTasto.Indice = "TASTO " & (i + 1).ToString
        NuovoTasto.Tasto = "NUL"
    End Function

    ''' <summary>
    ''' Enables the editors once a configuration exists, and shows only those the model has.
    ''' </summary>
    Private Sub AbilitaMenu()
        Dim modello As Progetto = DatiGlobali.ModelloSelezionato

        IntestazioneToolStripMenuItem1.Enabled = True
        MessaggioDiCortesiaToolStripMenuItem1.Enabled = True
        RepartiToolStripMenuItem1.Enabled = True
        ModificatoriToolStripMenuItem1.Enabled = True
        PagamentiToolStripMenuItem1.Enabled = True
        IvaToolStripMenuItem.Enabled = True
        ArticoliToolStripMenuItem1.Enabled = True
        OpzioniGeneraliToolStripMenuItem1.Enabled = True
        AutorizzazioniToolStripMenuItem1.Enabled = True
        VarieToolStripMenuItem.Enabled = True
        FatturaToolStripMenuItem.Enabled = True
        ' ZERO has no clients.
        ClientiToolStripMenuItem.Enabled = modello.maxRecord(FILE_CLIENTI) > 0

        MessaggioPubblicitarioToolStripMenuItem1.Enabled = modello.MessaggioPubblicitario
        MessaggioPubblicitarioToolStripMenuItem1.Visible = modello.MessaggioPubblicitario
        TastieraToolStripMenuItem1.Enabled = modello.ConfigurazioneTastiera
        TastieraToolStripMenuItem1.Visible = modello.ConfigurazioneTastiera
        Tastiera24TastiToolStripMenuItem.Enabled = (modello.Modello = DatiModelli.SF)
        Tastiera24TastiToolStripMenuItem.Visible = (modello.Modello = DatiModelli.SF)
        Tastiera60TastiToolStripMenuItem.Enabled = (modello.Modello = DatiModelli.SF)
        Tastiera60TastiToolStripMenuItem.Visible = (modello.Modello = DatiModelli.SF)
        CassieriToolStripMenuItem.Enabled = modello.Cassieri
        CassieriToolStripMenuItem.Visible = modello.Cassieri

        GraficaToolStripMenuItem1.Visible = modello.Grafica
        TrasferimentoDisegniCon740E741ToolStripMenuItem.Visible = modello.Disegni740e741
        ' The function password goes with the transfer options (OP and VR;3 flags).
        AbilitazioneFunzioniConPasswordToolStripMenuItem.Visible = modello.OpzioniTrasferimento
        tsbArticoliEsp.Visible = modello.ArticoliEspansi

        SalvaToolStripMenuItem.Enabled = True
        SalvaConNomeToolStripMenuItem.Enabled = True
        cmdSalva.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes cfg to the working file Configurazione.xml, which the editors read and save.
    ''' Before frmMain's first Load the work folder is not set yet; OnLoad writes it then.
    ''' </summary>
    Public Sub SalvaConfigurazione()
        If DatiGlobali.cfg Is Nothing Or DatiGlobali.fileTemporaneo = "" Then Exit Sub
        ' Records that Timer1 has not taken yet go into cfg first.
        If DatiGlobali.pntMyDatiRx > 0 AndAlso DatiGlobali.MyDatiRx.Count >= DatiGlobali.pntMyDatiRx Then Timer1_Tick(Me, EventArgs.Empty)
        DatiGlobali.Serial(DatiGlobali.fileTemporaneo, DatiGlobali.cfg)
    End Sub

    ''' <summary>
    ''' Reads the selected file, or Configurazione.xml when none is selected, into cfg. Returns
    ''' True when it could not be read; cfg is then left as it was.
    ''' </summary>
    Public Function ApriConfigurazione() As Boolean
        Dim nomeFile As String = DatiGlobali.fileSelezionato

        If nomeFile = "" Then nomeFile = DatiGlobali.fileTemporaneo
        If Not File.Exists(nomeFile) Then
            MsgBox("Il file " & nomeFile & "  non esiste.", MsgBoxStyle.Exclamation, "Attenzione!")
            Return True
        End If

        ' DeSerial shows its own message when the file is not a configuration.
        If DatiGlobali.DeSerial(nomeFile, DatiGlobali.cfg) Is Nothing Then Return True
        Return False
    End Function

    ''' <summary>
    ''' True when cfg can be sent to the register of the selected model.
    ''' </summary>
    Public Function ControllaConfigurazione() As Boolean
        ErroreConfigurazione = False
        If DatiGlobali.cfg Is Nothing Then
            ErroreConfigurazione = True
        ElseIf DatiGlobali.cfg.Modello <> DatiGlobali.ModelloSelezionato.Modello Then
            MsgBox("La configurazione non è del modello selezionato (" & DatiModelli.nomeModelli(DatiGlobali.ModelloSelezionato.Modello - 1) & ").", MsgBoxStyle.Exclamation, "Attenzione!")
            ErroreConfigurazione = True
        End If
        Return Not ErroreConfigurazione
    End Function

    ''' <summary>
    ''' The progress-bar maximum: how many records a transfer of the sections chosen in serialP
    ''' can hold for this model (rx True when receiving, False when sending).
    ''' </summary>
    Public Function NumeroRecord(ByVal rx As Boolean) As Integer
        Dim maxRec() As Short = DatiGlobali.ModelloSelezionato.maxRecord
        Dim n As Integer = 0

        With DatiGlobali.serialP
            If .txIntestazione Then n += MAX_LINEE_INTESTAZIONE
            If .txCortesia Then n += DatiGlobali.ModelloSelezionato.QuanteRigheCortesia
            If .txReparti Then n += maxRec(FILE_REPARTI)
            If .txModificatori Then n += maxRec(FILE_MODIFICATORI)
            If .txPagamenti Then n += maxRec(FILE_PAGAMENTI)
            If .txIva Then n += MAX_IVE
            If .txArticoli Then n += MAX_ARTICOLI
            If .txOpzioni Then n += MAX_OPZIONI
            If .txAutorizzazioni Then n += MAX_AUTORIZZAZIONI
            If .txClienti Then n += MAX_CLIENTI
            If .txMesPub Then n += MAX_MESPUB
            If .txTastiera Then n += maxRec(FILE_TASTIERA)
            If .txTastiera24 Then n += 24
            If .txTastiera60 Then n += 60
            If .txCassieri Then n += maxRec(FILE_CASSIERI)
            ' The register also sends the client names, the VR and the FR records.
            If rx Then
                If .txRagioneSociale Then n += MAX_CLIENTI
                If .txVarie Then n += 2
                If .txFattura Then n += 3
            End If
        End With
        Return n
    End Function

    ''' <summary>
    ''' The configuration that the first model choice made before frmMain loaded is written once
    ''' Load (frmMain_Load) has set the work folder.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        SalvaConfigurazione()
    End Sub

#End Region

#Region " Collegamento "

    ''' <summary>
    ''' Opens the link with the register on the port and speed in the toolbar (OP with the
    ''' transfer flags when n is not 0), and shows its serial number and revision.
    ''' </summary>
    Public Function OpenCom2(ByVal n As Integer) As Boolean
        lblMatricola.Text = ""
        lblRevSW.Text = ""

        Try
            If DatiGlobali.com.InizioLD(n) = False Then Return False
        Catch ex As Exception
            ' A port name or speed that the serial port refuses, or no serial number received.
            MsgBox("Collegamento non riuscito sulla porta " & DatiGlobali.portaSeriale & ": " & ex.Message, MsgBoxStyle.Information, "Attenzione!")
            Return False
        End Try

        lblMatricola.Text = "Matricola: " & DatiGlobali.com.Matricola
        lblRevSW.Text = "Revisione: " & DatiGlobali.revSW
        Return True
    End Function

    ''' <summary>
    ''' Writes the link settings to SerialParam.xml in the work folder; frmMain_Load reads them
    ''' back at the next start.
    ''' </summary>
    Public Sub SalvaParametri()
        DatiGlobali.serialP.SerialPort = cmbCOMPorts.Text
        DatiGlobali.serialP.Baudrate = cmbBaudRate.Text
        Try
            Dim writer As New XmlTextWriter(DatiGlobali.cartellaLavoro & "\SerialParam.xml", System.Text.Encoding.UTF8)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 4
            Dim xmlSerial As New XmlSerializer(DatiGlobali.serialP.GetType)
            xmlSerial.Serialize(writer, DatiGlobali.serialP)
            writer.Close()
        Catch
            MsgBox("Errore nel salvataggio dei parametri di comunicazione!")
        End Try
    End Sub

    ''' <summary>
    ''' Connection test: opens the link and shows the register's serial number and revision.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenCom2(0)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        DatiGlobali.com.FineLD()
    End Sub

    Private Sub RicezioneToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RicezioneToolStripMenuItem1.Click
        Ricezione()
    End Sub

    Private Sub TrasferimentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrasferimentoToolStripMenuItem.Click
        Trasmissione()
    End Sub

#End Region

#Region " Menu Modifica "

    Private Sub IntestazioneToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntestazioneToolStripMenuItem1.Click
        frmIntestazione.Show()
    End Sub

    Private Sub MessaggioDiCortesiaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessaggioDiCortesiaToolStripMenuItem1.Click
        frmCortesiaN.Show()
    End Sub

    Private Sub MessaggioPubblicitarioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessaggioPubblicitarioToolStripMenuItem1.Click
        frmMesPub.Show()
    End Sub

    Private Sub RepartiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepartiToolStripMenuItem1.Click
        frmReparti.Show()
    End Sub

    Private Sub ModificatoriToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificatoriToolStripMenuItem1.Click
        frmModificatori.Show()
    End Sub

    Private Sub PagamentiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagamentiToolStripMenuItem1.Click
        frmPagamenti.Show()
    End Sub

    Private Sub ClientiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientiToolStripMenuItem.Click
        frmClienti.Show()
    End Sub

#End Region

#Region " Limiti "

    ''' <summary>
    ''' A limit (department min/max, client max, payment max) as the register sends it, in
    ''' hundredths with no separator, turned into what the editors show: "4000" gives "40,00".
    ''' </summary>
    Private Function rxMinMax(ByVal valore As String) As String
        valore = Trim(valore).TrimStart("0"c)
        If valore = "" Then valore = "0"
        Return FormattaImporto(FormattaLimite(valore))
    End Function

    ''' <summary>
    ''' The reverse of rxMinMax: "40,00" gives "4000", an empty limit gives "0".
    ''' </summary>
    Private Function txMinMax(ByVal valore As String) As String
        valore = PulisciCampo(valore)
        If valore = "" Then valore = "0"
        Return valore
    End Function

#End Region

#Region " Menu File e Info "

    ''' <summary>
    ''' Asks for an XML configuration and opens it. A file that is not a configuration leaves
    ''' the previous one in place.
    ''' </summary>
    Private Sub ApriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripMenuItem.Click
        Dim precedente As String = DatiGlobali.fileSelezionato

        openFile.Filter = "XML files (*.xml)| *.xml"
        openFile.FileName = ""
        If openFile.ShowDialog() <> Windows.Forms.DialogResult.OK Or openFile.FileName = "" Then Exit Sub

        DatiGlobali.fileSelezionato = openFile.FileName
        If ApriConfigurazione() Then
            DatiGlobali.fileSelezionato = precedente
            Exit Sub
        End If
        SalvaConfigurazione()
        AbilitaMenu()
    End Sub

    ''' <summary>
    ''' Saves to the file opened or last saved; with none yet, asks for a name.
    ''' </summary>
    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        If DatiGlobali.fileSelezionato = "" Then
            SalvaConNomeToolStripMenuItem_Click(sender, e)
        Else
            DatiGlobali.Serial(DatiGlobali.fileSelezionato, DatiGlobali.cfg)
        End If
    End Sub

    Private Sub SalvaConNomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaConNomeToolStripMenuItem.Click
        saveFile.Filter = "XML files (*.xml)| *.xml"
        saveFile.FileName = ""
        If saveFile.ShowDialog() <> Windows.Forms.DialogResult.OK Or saveFile.FileName = "" Then Exit Sub

        DatiGlobali.fileSelezionato = saveFile.FileName
        DatiGlobali.Serial(DatiGlobali.fileSelezionato, DatiGlobali.cfg)
    End Sub

    ''' <summary>
    ''' The same as the toolbar's exit button: parameters saved and the link ended before End.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        SalvaParametri()
        DatiGlobali.com.FineLD()
        End
    End Sub

    ''' <summary>
    ''' Closing the window (its close box, Alt+F4) ends the program as Esci does: the model
    ''' picker, the application's main form, is only hidden.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        EsciToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        MsgBox(My.Application.Info.Title & " - versione " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "Info")
    End Sub

#End Region

End Class
