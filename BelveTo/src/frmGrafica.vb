''' <summary>
''' Edits the six drawing options, numbered 24 to 29, and one range record, then sends them to the
''' register. Load fills the check boxes from the general options and the range kind from a
''' four-item list. Trasmetti opens the link, sends XL, then one PZ record per option, then GR, and
''' closes the link. Only when every record is accepted are the options written into the
''' configuration and the form closed. The three text boxes are kept in My.Settings before sending,
''' whether or not the sending works.
''' </summary>
Public Class frmGrafica

    ' Options 24 to 29, "Stampa disegno relativo ...": listaOpzioni(23) to listaOpzioni(28).
    Private Const PRIMA_OPZIONE = 24
    ''' <summary>
    ''' The order of the array fixes each option number: index i is option 24 + i, so chkCasuale at
    ''' index 5 is option 29.
    ''' </summary>
    Private opzioni() As CheckBox

    Private Sub frmGrafica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        opzioni = New CheckBox() {chkScontrino, chkData, chkOra, chkTotale, chkReparti, chkCasuale}
        ' Called before arrayOpzioniGenerali is read, here and in cmdTrasmetti_Click.
        CaricaArrayOpzioniGenerali()
        For i = 0 To opzioni.Length - 1
            ' listaOpzioni is offset by one from the option number, but arrayOpzioniGenerali is
            ' not: i = 0 reads listaOpzioni(23) for the text and arrayOpzioniGenerali(24) for the
            ' check.
            opzioni(i).Text = listaOpzioni(PRIMA_OPZIONE - 1 + i)
            opzioni(i).Checked = arrayOpzioniGenerali(PRIMA_OPZIONE + i)
        Next

        ' The four kinds that take a range, in the order of NUMERO_SCONTRINO to FASCIA_TOTALE, so
        ' that SelectedIndex + 1 is the range number.
        cmbTipo.Items.AddRange(New Object() {Grafica.TipoGrafica.Scontrino, Grafica.TipoGrafica.Data, Grafica.TipoGrafica.Ora, Grafica.TipoGrafica.Totale})
        ' The change from -1 to 0 raises SelectedIndexChanged, so the Da and A labels get their
        ' first texts here.
        cmbTipo.SelectedIndex = 0

        txtTesto1.Text = My.Settings.GrafTesto1
        txtTesto2.Text = My.Settings.GrafTest2
        txtTesto3.Text = My.Settings.GrafTest3
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' With no item selected, SelectedIndex + 1 is 0, which matches no case, so the labels stay
        ' as they are.
        Select Case cmbTipo.SelectedIndex + 1
            Case NUMERO_SCONTRINO
                lblDa.Text = "Dallo scontrino n."
                lblA.Text = "Allo scontrino n."
            Case FASCIA_DATA
                lblDa.Text = "Dalla data"
                lblA.Text = "Alla data"
            Case FASCIA_ORARIA
                lblDa.Text = "Dalle ore"
                lblA.Text = "Alle ore"
            Case FASCIA_TOTALE
                lblDa.Text = "Dal totale"
                lblA.Text = "Al totale"
        End Select
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.Close()
    End Sub

    Private Sub cmdTrasmetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrasmetti.Click
        Dim g As New Grafica
        Dim i As Short
        Dim ok As Boolean

        g.Indice = (cmbTipo.SelectedIndex + 1).ToString
        g.Da = Trim(txtTesto1.Text)
        g.FinoA = Trim(txtTesto2.Text)
        g.NumeroDisegno = Trim(txtTesto3.Text)
        ' Saved before the link is opened, so the texts are kept even when the sending fails.
        My.Settings.GrafTesto1 = txtTesto1.Text
        My.Settings.GrafTest2 = txtTesto2.Text
        My.Settings.GrafTest3 = txtTesto3.Text

        If com.InizioLD(0) = False Then Exit Sub
        System.Threading.Thread.Sleep(200)
        ok = TrasmettiGrafica(g)
        ' Reached on success and on failure alike, so the link opened by InizioLD is always
        ' closed.
        com.FineLD()
        ' On failure the form stays open and the configuration is left unchanged.
        If ok = False Then Exit Sub

        ' The options sent are kept in the configuration too.
        CaricaArrayOpzioniGenerali()
        For i = 0 To opzioni.Length - 1
            arrayOpzioniGenerali(PRIMA_OPZIONE + i) = opzioni(i).Checked
        Next
        ' Called after the array is updated and before Serial; keep this order.
        ScaricaArrayOpzioniGenerali()
        Serial(fileTemporaneo, cfg)
        Me.Close()
    End Sub

    ''' <summary>
    ''' As frmDisegni2 after a drawing: XL, then the options one PZ record each, then the range
    ''' as "GR;n;from;to;drawing;". Stops at the first record the register does not take.
    ''' </summary>
    Private Function TrasmettiGrafica(ByVal g As Grafica) As Boolean
        Dim i As Short

        If com.Trasmetti("XL" & matricolaCript & "04000") = False Then Return False
        For i = 0 To opzioni.Length - 1
            ' buffTX is shared: for option 24 checked it holds TxCmd("PZ") & "24;" &
            ' CaricaOpzione(True) & ";".
            buffTX = TxCmd("PZ") & (PRIMA_OPZIONE + i).ToString & ";" & CaricaOpzione(opzioni(i).Checked) & ";"
            If com.Trasmetti(buffTX) = False Then Return False
        Next
        buffTX = TxCmd("GR") & g.Indice & ";" & g.Da & ";" & g.FinoA & ";" & g.NumeroDisegno & ";"
        Return com.Trasmetti(buffTX)
    End Function

End Class
