''' <summary>
''' What the five keyboard editors share: a grid of key buttons, each showing its key's
''' description in its colour, and the key-macro editor of DatiGlobali (InitListeTasti and the
''' four *_Click helpers) with the digits. The text built in TextBox1 is already the register's
''' code ("[3-REP]", "12[2-TEN]", "SBT"), so it is stored in cfg as it is. Each keyboard's form
''' only sets Righe, Colonne and TastiFissi.
''' </summary>
Public MustInherit Class frmTastiera

    Protected Righe, Colonne As Integer
    ' 24 or 60 for those keyboards; 0 for the main one, whose key count the model gives.
    Protected TastiFissi As Integer

    Private tastoCorrente As Integer

    Private Function Tasti() As Tastiera()
        Select Case TastiFissi
            Case 24 : Return cfg.Tastiera24
            Case 60 : Return cfg.Tastiera60
            Case Else : Return cfg.Tastiera
        End Select
    End Function

    Private Function TipiTasto() As TipoTasto()
        Select Case TastiFissi
            Case 24 : Return frmMain.tasti24
            Case 60 : Return frmMain.tasti60
            Case Else : Return frmMain.tasti
        End Select
    End Function

    ''' <summary>
    ''' The key as ElaboraTastoDaEcr reads it; Nothing for a code it cannot read (an empty one, or
    ''' digits with no key after them).
    ''' </summary>
    Private Function Leggi(ByVal codice As String) As TipoTasto
        Try
            Return ElaboraTastoDaEcr(codice)
        Catch
            Return Nothing
        End Try
    End Function

    Private Sub frmTastiera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, n As Integer
        Dim b As Button

        InitListeTasti(lstReparti, lstModificatori, lstPagamenti, lstTerminatori)

        n = TastiFissi
        If n = 0 Then n = ModelloSelezionato.maxRecord(FILE_TASTIERA)

        ' Key i (0-based, record i + 1) sits at row i \ Colonne, column i Mod Colonne.
        For i = 0 To n - 1
            b = New Button
            b.Size = New Size(88, 44)
            b.Location = New Point((i Mod Colonne) * 92, (i \ Colonne) * 48)
            b.Tag = i
            AddHandler b.Click, AddressOf Tasto_Click
            pnlTasti.Controls.Add(b)
            If Tasti()(i) IsNot Nothing Then TipiTasto()(i) = Leggi(Tasti()(i).Tasto)
            MostraTasto(i)
        Next

        pnlTasti.Size = New Size(Colonne * 92, Righe * 48)
        pnlEditor.Location = New Point(0, pnlTasti.Bottom + 8)
        Me.ClientSize = New Size(Math.Max(pnlTasti.Right + 8, pnlEditor.Width), pnlEditor.Bottom)

        SelezionaTasto(0)
    End Sub

    Private Sub MostraTasto(ByVal i As Integer)
        Dim b As Control = pnlTasti.Controls(i)
        If TipiTasto()(i) Is Nothing Then
            b.Text = ""
            b.BackColor = SystemColors.Control
        Else
            b.Text = TipiTasto()(i).Descrizione
            b.BackColor = GetColorTasto(TipiTasto()(i))
        End If
    End Sub

    ''' <summary>
    ''' Shows the key's code; the first entry then replaces it and starts a new sequence.
    ''' </summary>
    Private Sub SelezionaTasto(ByVal i As Integer)
        tastoCorrente = i
        lblTasto.Text = "TASTO " & (i + 1).ToString
        If Tasti()(i) Is Nothing Then
            TextBox1.Text = ""
        Else
            TextBox1.Text = Tasti()(i).Tasto
        End If
        primoTasto = True
        noNum = False
        noTerm = False
    End Sub

    Private Sub Tasto_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelezionaTasto(sender.Tag)
    End Sub

    ' The helpers clear every list's selection, which raises these again with no item selected.
    Private Sub lstReparti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReparti.SelectedIndexChanged
        If lstReparti.SelectedIndex < 0 Then Exit Sub
        Reparti_Click(TextBox1, lstReparti, lstModificatori, lstPagamenti, lstTerminatori)
    End Sub

    Private Sub lstModificatori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstModificatori.SelectedIndexChanged
        If lstModificatori.SelectedIndex < 0 Then Exit Sub
        Modificatori_Click(TextBox1, lstReparti, lstModificatori, lstPagamenti, lstTerminatori)
    End Sub

    Private Sub lstPagamenti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPagamenti.SelectedIndexChanged
        If lstPagamenti.SelectedIndex < 0 Then Exit Sub
        Pagamenti_Click(TextBox1, lstReparti, lstModificatori, lstPagamenti, lstTerminatori)
    End Sub

    Private Sub lstTerminatori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTerminatori.SelectedIndexChanged
        If lstTerminatori.SelectedIndex < 0 Then Exit Sub
        Terminatori_Click(TextBox1, lstReparti, lstModificatori, lstPagamenti, lstTerminatori)
    End Sub

    ''' <summary>
    ''' Digits go before the key they are for, as in the *_Click helpers.
    ''' </summary>
    Private Sub Cifra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        If noNum Then
            MsgBox("Sequenza errata.")
        Else
            If primoTasto Then
                TextBox1.Text = ""
            End If
            primoTasto = False
            TextBox1.Text = TextBox1.Text + sender.Text
        End If
    End Sub

    ''' <summary>
    ''' Stores the code in cfg and its reading in frmMain's TipoTasto array, as frmMain.RecordRicevuti does for
    ''' a received KB, K2 or K6 record.
    ''' </summary>
    Private Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        Dim tasto As TipoTasto = Leggi(TextBox1.Text)
        If tasto Is Nothing Then
            MsgBox("Sequenza errata.")
            Exit Sub
        End If

        If Tasti()(tastoCorrente) Is Nothing Then
            Tasti()(tastoCorrente) = New Tastiera
            Tasti()(tastoCorrente).Indice = "TASTO " & (tastoCorrente + 1).ToString
        End If
        Tasti()(tastoCorrente).Tasto = TextBox1.Text
        Tasti()(tastoCorrente).Descrizione = tasto.Descrizione
        TipiTasto()(tastoCorrente) = tasto
        MostraTasto(tastoCorrente)
        SelezionaTasto(tastoCorrente)
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
