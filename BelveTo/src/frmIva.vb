''' <summary>
''' Edits the VAT rates in a grid and saves the configuration. The grid shows only as many rates as
''' the selected model allows, and Salva commits the open edit before Serial.
''' </summary>
Public Class frmIva

    Private Sub frmIva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Take gives at most maxRecord(FILE_IVA) entries, fewer if cfg.Iva is shorter; a limit of
        ' 5 with 8 rates shows rows 1 to 5.
        IvaBindingSource.DataSource = cfg.Iva.Take(ModelloSelezionato.maxRecord(FILE_IVA)).ToArray
        NumeraRighe(dgIva)
    End Sub

    Private Sub dgIva_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgIva.CellEndEdit
        ' TrasferisciDati pads the description to 24.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = colDescrizione.Index Then
            TagliaTesto(dgIva, e, LUNGH_DESCR_IVA, "La descrizione dell'aliquota")
        End If
    End Sub

    Private Sub dgIva_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgIva.CellFormatting
        ' The rate in hundredths, "2200" shown as "22,00 %"; PulisciCampo takes it back.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = colValore.Index Then FormattaCella(dgIva, e, AddressOf FormattaIva)
    End Sub

    Private Sub tsbSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalva.Click
        ' Commits the cell being edited, so its value is in the bound row before Serial.
        dgIva.EndEdit()
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
