Public Class frmReparti

    Private Sub frmReparti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rows are the model's departments; they are the cfg objects themselves, so the edits
        ' reach the configuration that Serial saves.
        RepartoBindingSource.DataSource = cfg.Reparti.Take(ModelloSelezionato.maxRecord(FILE_REPARTI)).ToArray
        ' TrasferisciDati sends the second price and double height only to the models that have
        ' them; Tallons says which models have the tallons.
        colPrezzo2.Visible = ModelloSelezionato.DoppioPrezzo
        colTallonSingolo.Visible = ModelloSelezionato.Tallons
        colTallonCumulativo.Visible = ModelloSelezionato.Tallons
        colDoppiaAltezza.Visible = ModelloSelezionato.ArticoliDoppiaAltezza
        NumeraRighe(dgReparti)
    End Sub

    Private Sub dgReparti_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReparti.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = colDescrizione.Index Then
            TagliaTesto(dgReparti, e, ModelloSelezionato.LunghDescrRepPlu, "La descrizione del reparto")
        End If
        ' Min and Max go to the register through txMinMax.
        If e.ColumnIndex = colMin.Index Or e.ColumnIndex = colMax.Index Then FormattaCellaLimite(dgReparti, e)
    End Sub

    Private Sub dgReparti_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgReparti.CellFormatting
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = colPrezzo.Index Or e.ColumnIndex = colPrezzo2.Index Then FormattaCella(dgReparti, e, AddressOf FormattaImporto)
        If e.ColumnIndex = colSconto.Index Then FormattaCella(dgReparti, e, AddressOf FormattaPercentuale)
    End Sub

    ''' <summary>
    ''' Iva holds a Short: text that is not a number is refused, without the grid's own dialog.
    ''' </summary>
    Private Sub dgReparti_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgReparti.DataError
    End Sub

    Private Sub tsbSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalva.Click
        ' The tool strip does not take the focus, so a cell still being edited is ended first.
        dgReparti.EndEdit()
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
