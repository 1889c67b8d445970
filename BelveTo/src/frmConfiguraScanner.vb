' Windows form that lets the user choose the scanner's serial port, baud rate and two placement
' options, all kept in the Scanner object held in sc. On load it fills the lists and takes their
' first entries as defaults, then tries to replace sc with the contents of scanner.xml. The radio
' buttons write their choice into sc as soon as they are checked, and Salva serializes sc back to
' the same file. Test opens the port through sc and starts a timer that shows any code placed in
' codiceBarreLetto; sc is closed when the form closes.
Imports System.Xml
Imports System.Xml.Serialization
Public Class frmConfiguraScanner

    Public sc As New Scanner
    Private Sub frmConfiguraScanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Inserisce e seleziona gli elementi disponibili in elenco
        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbCOMPorts.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next i
        cmbBaudRate.Items.Add(9600)
        cmbBaudRate.Items.Add(19200)
        cmbBaudRate.Items.Add(38400)

        'Se il file XML non esiste carica quelli del primo elemento dell'elenco
        'altrimenti li carica direttamente dal file che li contiene

        Try
            ' With no serial ports, Items(0) on the port list throws; the baud rate has already
            ' been set, so the empty Catch leaves only the port text blank.
            cmbBaudRate.Text = cmbBaudRate.Items(0)
            cmbCOMPorts.Text = cmbCOMPorts.Items(0)
        Catch
        End Try

        Dim reader As New XmlTextReader("scanner.xml")
        ' With no resolver, external resources referenced by the file are not fetched while it is
        ' read.
        reader.XmlResolver = Nothing
        Try
            Dim xmlSerial As New XmlSerializer(sc.GetType)
            ' On success sc becomes the loaded object, so the radio buttons below reflect the
            ' file; if the file is missing or unreadable, the Catch keeps the current sc and
            ' copies the default list values into it.
            sc = xmlSerial.Deserialize(reader)
            reader.Close()
            cmbBaudRate.Text = sc.BaudRate
            cmbCOMPorts.Text = sc.PortaSeriale
        Catch
            reader.Close()
            sc.BaudRate = cmbBaudRate.Text
            sc.PortaSeriale = cmbCOMPorts.Text
        End Try
        ' A button is checked only when the stored value matches it, so an unmatched value leaves
        ' its group with nothing checked; checking a button raises its CheckedChanged handler,
        ' which writes the same value back into sc.
        If sc.AfterPosition = posizione.SPOSTA_POSIZIONE_CORRENTE Then
            rbRimanePosizioneCorrente.Checked = True
        End If
        If sc.AfterPosition = posizione.SPOSTA_SUCCESSIVO Then
            rbSpostaRecordSuccessivo.Checked = True
        End If
        If sc.AfterPosition = posizione.SPOSTA_PRIMO_LIBERO Then
            rbSpostaPrimoLibero.Checked = True
        End If
        If sc.InsPosition = inserimento.INSERISCI_POSIZIONE_CORRENTE Then
            rbLeggiPosizioneCorrente.Checked = True
        End If
        If sc.InsPosition = inserimento.INSERISCI_PRIMO_LIBERO Then
            rbLeggiPrimoLibero.Checked = True
        End If
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click

        'Salva la configuazione aggiornata
        'Salva il valore della porta seriale configurata
        sc.PortaSeriale = cmbCOMPorts.Text
        'Salva il valore della velocità di comunicazione
        sc.BaudRate = cmbBaudRate.Text


        'salva il file in XML
        Try
            Dim writer As New XmlTextWriter("scanner.xml", System.Text.Encoding.UTF8)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 4
            Dim xmlSerial As New XmlSerializer(sc.GetType)
            xmlSerial.Serialize(writer, sc)
            writer.Close()

        Catch
            MsgBox("Errore nel salvataggio della configurazione (3)!")
        End Try
        ' Test is re-enabled even when saving failed.
        cmdTest.Enabled = True
    End Sub

    ' The port opened by the test is released however the window is closed.
    Private Sub frmConfiguraScanner_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        sc.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sc.Close()
        Me.Close()
    End Sub

  

    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        Dim ris As Int32
        ' Test stays disabled until Salva is clicked again, including when Open fails below.
        cmdTest.Enabled = False
        Label4.Visible = True
        sc.PortaSeriale = cmbCOMPorts.Text
        sc.BaudRate = cmbBaudRate.Text
        ' Open returns 0 on success; any other value shows a message and leaves the timer off.
        ris = sc.Open()
        If ris <> 0 Then
            MsgBox("Impossibile aprire la porta " & sc.PortaSeriale)
            Exit Sub
        End If
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The code is cleared once copied, so each read is shown once; codiceBarreLetto is filled
        ' outside this form.
        If codiceBarreLetto <> "" Then
            txtCodiceBarre.Text = codiceBarreLetto
            codiceBarreLetto = ""
            txtCodiceBarre.Visible = True
            Label3.Visible = True

        End If
    End Sub

   

    ''' <summary>
    ''' Unchecking a button also raises CheckedChanged, so each of these handlers writes to sc only
    ''' when its button becomes checked.
    ''' </summary>
    Private Sub rbRimanePosizioneCorrente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRimanePosizioneCorrente.CheckedChanged
        If rbRimanePosizioneCorrente.Checked = True Then
            sc.AfterPosition = posizione.SPOSTA_POSIZIONE_CORRENTE
        End If
    End Sub

    Private Sub rbSpostaRecordSuccessivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSpostaRecordSuccessivo.CheckedChanged
        If rbSpostaRecordSuccessivo.Checked = True Then
            sc.AfterPosition = posizione.SPOSTA_SUCCESSIVO
        End If
    End Sub

    Private Sub rbSpostaPrimoLibero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSpostaPrimoLibero.CheckedChanged
        If rbSpostaPrimoLibero.Checked = True Then
            sc.AfterPosition = posizione.SPOSTA_PRIMO_LIBERO
        End If
    End Sub

    Private Sub rbLeggiPosizioneCorrente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLeggiPosizioneCorrente.CheckedChanged
        If rbLeggiPosizioneCorrente.Checked = True Then
            sc.InsPosition = inserimento.INSERISCI_POSIZIONE_CORRENTE
        End If
    End Sub

    Private Sub rbLeggiPrimoLibero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLeggiPrimoLibero.CheckedChanged
        If rbLeggiPrimoLibero.Checked = True Then
            sc.InsPosition = inserimento.INSERISCI_PRIMO_LIBERO
        End If
    End Sub
End Class
