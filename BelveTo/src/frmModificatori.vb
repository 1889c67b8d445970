''' <summary>
''' Edits the modifiers of the selected model. The grid is bound to only the first
''' maxRecord(FILE_MODIFICATORI) entries of cfg.Modificatori, and a description is cut to
''' LUNGH_DESCR when its edit ends. Saving ends any open edit before serializing the whole cfg to
''' fileTemporaneo.
''' </summary>
Public Class frmModificatori

    Private Sub frmModificatori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModificatoriBindingSource.DataSource = cfg.Modificatori.Take(ModelloSelezionato.maxRecord(FILE_MODIFICATORI)).ToArray
        NumeraRighe(dgModificatori)
    End Sub

    Private Sub dgModificatori_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgModificatori.CellEndEdit
        ' TrasferisciDati pads the description to 16.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = colDescrizione.Index Then
            TagliaTesto(dgModificatori, e, LUNGH_DESCR, "La descrizione del modificatore")
        End If
    End Sub

    Private Sub dgModificatori_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgModificatori.CellFormatting
        If e.RowIndex < 0 Then Exit Sub
        ' The value and the maximum are both shown through FormattaPercentuale, and header cells
        ' (RowIndex -1) are already excluded by the line above.
        If e.ColumnIndex = colValore.Index Or e.ColumnIndex = colMax.Index Then FormattaCella(dgModificatori, e, AddressOf FormattaPercentuale)
    End Sub

    Private Sub tsbSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalva.Click
        dgModificatori.EndEdit()
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
