Public Class frmPagamenti

    Private Sub frmPagamenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PagamentiBindingSource.DataSource = cfg.Pagamenti.Take(ModelloSelezionato.maxRecord(FILE_PAGAMENTI)).ToArray
        NumeraRighe(dgPagamenti)
    End Sub

    Private Sub dgPagamenti_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPagamenti.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        ' TrasferisciDati pads the description to 16 and the meal voucher text to 22.
        If e.ColumnIndex = colDescrizione.Index Then
            TagliaTesto(dgPagamenti, e, LUNGH_DESCR, "La descrizione del pagamento")
        End If
        If e.ColumnIndex = colDescrBuoniMensa.Index Then
            TagliaTesto(dgPagamenti, e, LUNGH_DESCR_BUONI_MENSA, "La descrizione dei buoni mensa")
        End If
        ' The two maximums go to the register through txMinMax.
        If e.ColumnIndex = colMaxImporto.Index Or e.ColumnIndex = colMaxResto.Index Then FormattaCellaLimite(dgPagamenti, e)
    End Sub

    ''' <summary>
    ''' QualeResto holds a number: other text is refused, without the grid's own dialog.
    ''' </summary>
    Private Sub dgPagamenti_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgPagamenti.DataError
    End Sub

    Private Sub tsbSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalva.Click
        dgPagamenti.EndEdit()
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
