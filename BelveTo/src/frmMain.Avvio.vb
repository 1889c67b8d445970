' Prepares the main form when it loads and refreshes it each time it is activated. On load it
' creates the working folder, fills the baud-rate and COM-port lists, and overlays those defaults
' with serial settings saved in SerialParam.xml. It then copies the resulting values into
' DatiGlobali and sets the protocol and option menu checks. On every activation it shows or hides
' menus and picks the picture for the model in DatiGlobali.ModelloSelezionato.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Reader As XmlTextReader

        Dim xmlSerial As XmlSerializer

        DatiGlobali.fileSelezionato = ""
        DatiGlobali.cartellaLavoro = "C:\BelveTo"
        DatiGlobali.fileTemporaneo = DatiGlobali.cartellaLavoro & "\Configurazione.xml"


        ' CreateDirectory needs this folder to exist before the XML files inside it are read.
        If Not Directory.Exists(DatiGlobali.cartellaLavoro) Then

            Directory.CreateDirectory(DatiGlobali.cartellaLavoro)
        End If

        DatiGlobali.revApp = REV_APP_RIFERIMENTO_ZERO7

        cmbBaudRate.Items.Add(9600)
        cmbBaudRate.Items.Add(19200)
        cmbBaudRate.Items.Add(38400)
        cmbBaudRate.Items.Add(57600)
        cmbBaudRate.Items.Add(115200)
        ' The list starts at 9600, so the first item is the default before any saved settings are
        ' applied.
        cmbBaudRate.Text = cmbBaudRate.Items(0)

        For Each sp As String In My.Computer.Ports.SerialPortNames
            cmbCOMPorts.Items.Add(sp)
        Next

        ' If no serial ports are found, Items(0) throws, and the catch leaves the port box empty.
        Try
            cmbCOMPorts.Text = cmbCOMPorts.Items(0)
        Catch

        End Try

        Reader = New XmlTextReader(DatiGlobali.cartellaLavoro & "\SerialParam.xml")
        ' Setting the resolver to Nothing stops the reader from fetching external resources that
        ' the XML refers to.
        Reader.XmlResolver = Nothing

        Try
            xmlSerial = New XmlSerializer(DatiGlobali.serialP.GetType)

            ' If deserialization fails, serialP keeps these combo defaults instead of its earlier
            ' values.
            DatiGlobali.serialP.Baudrate = cmbBaudRate.Text
            DatiGlobali.serialP.SerialPort = cmbCOMPorts.Text

            ' A missing or malformed file throws here, so the combos keep their defaults.
            DatiGlobali.serialP = xmlSerial.Deserialize(Reader)
            Reader.Close()
            cmbBaudRate.Text = DatiGlobali.serialP.Baudrate
            cmbCOMPorts.Text = DatiGlobali.serialP.SerialPort

        Catch
            Reader.Close()
        End Try

        ' The combos now hold either the saved values or the defaults, and these are published
        ' globally.
        DatiGlobali.baudRate = cmbBaudRate.Text
        DatiGlobali.portaSeriale = cmbCOMPorts.Text

        If DatiGlobali.serialP.Protocollo = PROT_SIMULAZIONE_TASTIERA Then
            ProtSimT.Checked = True
        Else
            ProtSimT.Checked = False
        End If
        ' The two protocol items always show opposite checks.
        ProtXonXoff.Checked = Not ProtSimT.Checked

        ' This only sets the check and never clears it.
        If DatiGlobali.serialP.RitardoTx Then
            RitardoTxToolStripMenuItem.Checked = True
        End If

        If DatiGlobali.serialP.ScannerAbilitato Then
            AbilitaScannerToolStripMenuItem.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Activated fires on every return to the form, so the view follows the most recently selected
    ''' model.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        CassieriToolStripMenuItem.Visible = DatiGlobali.ModelloSelezionato.Cassieri
        TastieraToolStripMenuItem1.Visible = DatiGlobali.ModelloSelezionato.ConfigurazioneTastiera

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SF Then imgModello.Image = My.Resources.SF

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SMARTY Then imgModello.Image = My.Resources.Smarty

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE Then imgModello.Image = My.Resources.One

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE_LE Then imgModello.Image = My.Resources.One_LE

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE_SX Then imgModello.Image = My.Resources.One_SX

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO Then imgModello.Image = My.Resources.zero

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO7 Then imgModello.Image = My.Resources.zero7

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO7_TT Then imgModello.Image = My.Resources.zero7_TT

        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SEVEN_T Then imgModello.Image = My.Resources.Seven_T2

        lblMatricola.Text = ""
        lblRevSW.Text = ""

        If DatiGlobali.ModelloSelezionato.ArticoliEspansi Then
            tsbArticoliEsp.Visible = True
        Else
            tsbArticoliEsp.Visible = False
        End If

        ' This item is only ever made visible here and is never hidden again on a later
        ' activation.
        If DatiGlobali.ModelloSelezionato.Disegni740e741 Then

            TrasferimentoDisegniCon740E741ToolStripMenuItem.Visible = True
        End If

    End Sub

End Class
