''' <summary>
''' Edits the promotional message lines and the hours sent with them. Load binds the grid to only
''' the first maxRecord(FILE_MESPUB) entries of cfg.MesPub and copies the four values of
''' cfg.MesPubOre into the pickers. Saving ends any open edit, copies the pickers back into
''' MesPubOre and serializes the whole cfg to fileTemporaneo.
''' </summary>
Public Class frmMesPub

    Private Sub frmMesPub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MesPubBindingSource.DataSource = cfg.MesPub.Take(ModelloSelezionato.maxRecord(FILE_MESPUB)).ToArray
        NumeraRighe(dgMesPub)
        ' The hours (record 99) go to the register only from models with more than 4 messages.
        gpbOre.Visible = ModelloSelezionato.maxRecord(FILE_MESPUB) > 4
        ' Each picker throws ArgumentOutOfRangeException if the stored hour lies outside its
        ' Minimum to Maximum range.
        nudOra1.Value = cfg.MesPubOre(0)
        nudOra2.Value = cfg.MesPubOre(1)
        nudOra3.Value = cfg.MesPubOre(2)
        nudOra4.Value = cfg.MesPubOre(3)
    End Sub

    Private Sub dgMesPub_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMesPub.CellEndEdit
        ' TrasferisciDati pads the message to 16.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = colCodice.Index Then
            TagliaTesto(dgMesPub, e, LUNGH_DESCR, "La riga del messaggio pubblicitario")
        End If
    End Sub

    Private Sub tsbSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalva.Click
        PrendiNumeriScritti(Me)
        dgMesPub.EndEdit()
        cfg.MesPubOre(0) = nudOra1.Value
        cfg.MesPubOre(1) = nudOra2.Value
        cfg.MesPubOre(2) = nudOra3.Value
        cfg.MesPubOre(3) = nudOra4.Value
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
