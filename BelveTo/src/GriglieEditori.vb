''' <summary>
''' Cell handling shared by the grid editors frmReparti, frmModificatori, frmPagamenti, frmMesPub
''' and frmIva: the same checks as frmArticoli and frmClienti, on whichever grid and column;
''' and the number boxes of frmVarie, frmMesPub and frmFattura.
''' </summary>
Friend Module GriglieEditori

    ''' <summary>
    ''' Record numbers (1-based, as the register numbers them) in the row headers.
    ''' </summary>
    Public Sub NumeraRighe(ByVal dg As DataGridView)
        For i As Integer = 0 To dg.Rows.Count - 1
            dg.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' A text cut to lung characters with the message (cosa names the field), then upper-cased,
    ''' as frmArticoli does; an emptied cell becomes "" so TrasferisciDati can pad it.
    ''' </summary>
    Public Sub TagliaTesto(ByVal dg As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal lung As Integer, ByVal cosa As String)
        Dim st As String = dg(e.ColumnIndex, e.RowIndex).Value
        If st Is Nothing Then st = ""
        If Len(st) > lung Then
            MsgBox(cosa & " non può essere più lunga di " & lung.ToString & " caratteri.")
            st = st.Substring(0, lung)
        End If
        dg(e.ColumnIndex, e.RowIndex).Value = st.ToUpper
    End Sub

    ''' <summary>
    ''' A limit shown as rxMinMax shows a received one: "4567" gives "40,00"; a cell left as
    ''' "40,00" stays so.
    ''' </summary>
    Public Sub FormattaCellaLimite(ByVal dg As DataGridView, ByVal e As DataGridViewCellEventArgs)
        Dim st As String = PulisciCampo(dg(e.ColumnIndex, e.RowIndex).Value)
        If st = "" Then st = "0"
        dg(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(FormattaLimite(st))
    End Sub

    ''' <summary>
    ''' For CellFormatting: a value as the register sends it (digits only) shown with formato
    ''' (FormattaImporto, FormattaIva, FormattaPercentuale). A cell that already holds a comma is
    ''' left alone, so it is formatted once, as in frmArticoli.
    ''' </summary>
    Public Sub FormattaCella(ByVal dg As DataGridView, ByVal e As DataGridViewCellFormattingEventArgs, ByVal formato As Func(Of String, String))
        Dim st As String = dg(e.ColumnIndex, e.RowIndex).Value
        If InStr(st, ",") > 0 Then Exit Sub
        st = PulisciCampo(st)
        If st = "" Then st = "0"
        dg(e.ColumnIndex, e.RowIndex).Value = formato(st)
        e.Value = dg(e.ColumnIndex, e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' The numbers that the boxes of a form (frmVarie, frmMesPub, frmFattura) show go into their
    ''' Value, kept between Minimum and Maximum, as Return puts them: Mono's NumericUpDown can show
    ''' a number typed and left with Tab while its Value keeps the one before.
    ''' </summary>
    Public Sub PrendiNumeriScritti(ByVal contenitore As Control)
        For Each c As Control In contenitore.Controls
            Dim n As NumericUpDown = TryCast(c, NumericUpDown)
            If n IsNot Nothing AndAlso IsNumeric(n.Text) Then n.Value = Math.Min(Math.Max(CDec(n.Text), n.Minimum), n.Maximum)
            PrendiNumeriScritti(c)
        Next
    End Sub

End Module
