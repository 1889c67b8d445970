''' <summary>
''' Shows the customer list in a grid bound to cfg.Clienti and lets the user edit it, checking each
''' cell when its edit ends. Three text boxes show and edit the Riga1, Riga2 and Riga3 fields of the
''' selected customer. Selecting a row loads those three lines into the boxes, and typing in a box
''' writes its text back to the same list item. The grid row index doubles as the index into
''' cfg.Clienti, so the grid's row order must match the list order. Nothing reaches disk until the
''' save button serializes cfg.
''' </summary>
Public Class frmClienti

    Private Sub frmClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClientiBindingSource.DataSource = cfg.Clienti
    End Sub


    Private Sub dgClienti_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgClienti.CellEndEdit
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 0 Then
                Dim d As String
                ' Appending "" turns an empty (Nothing) cell into "", so Substring and ToUpper
                ' below work on it.
                d = dgClienti(e.ColumnIndex, e.RowIndex).Value & ""
                If Len(dgClienti(e.ColumnIndex, e.RowIndex).Value) > LUNGH_DESCR Then
                    MsgBox("La descrizione del Reparto non può essere più lunga di 16 caratteri.")
                    ' Text longer than LUNGH_DESCR is cut to that length, and the value written
                    ' back is always upper-cased.
                    d = d.Substring(0, LUNGH_DESCR)
                End If
                dgClienti(e.ColumnIndex, e.RowIndex).Value = d.ToUpper
            End If
            If e.ColumnIndex = 1 Then
                Dim sTmp As String
                sTmp = dgClienti(e.ColumnIndex, e.RowIndex).Value
                ' The cell text goes through FormattaLimite first, then FormattaImporto, and the
                ' result replaces what the user typed.
                dgClienti(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(FormattaLimite(sTmp))
            End If

            If e.ColumnIndex = 2 Then
                ' Len of an empty cell is 0, so a blank value also fails this check and the cell
                ' is cleared.
                If Len(dgClienti(e.ColumnIndex, e.RowIndex).Value) <> 11 Then
                    MsgBox("La partita IVA  deve essere di 11 cifre")
                    dgClienti(e.ColumnIndex, e.RowIndex).Value = ""
                Else
                    Dim d As String
                    d = dgClienti(e.ColumnIndex, e.RowIndex).Value
                    d = d.Substring(0, 11)
                End If
            End If

            If e.ColumnIndex = 3 Then
                ' A value of exactly 16 characters is kept and upper-cased; any other length,
                ' blank included, is cleared.
                If Len(dgClienti(e.ColumnIndex, e.RowIndex).Value) <> 16 Then
                    MsgBox("Il Codice Fiscale deve essere di 16 caratteri")
                    dgClienti(e.ColumnIndex, e.RowIndex).Value = ""
                Else
                    Dim d As String
                    d = dgClienti(e.ColumnIndex, e.RowIndex).Value
                    d = d.Substring(0, 16)
                    dgClienti(e.ColumnIndex, e.RowIndex).Value = d.ToUpper
                End If
            End If

        End If
    End Sub

    Private Sub ClientiBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientiBindingNavigatorSaveItem.Click
        ' Writes the whole cfg to fileTemporaneo, including the Riga edits already pushed into
        ' cfg.Clienti.
        Serial(fileTemporaneo, cfg)
    End Sub

    Private Sub dgClienti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgClienti.Click
        Try
            ' The first selected cell's row indexes cfg.Clienti. With no selection or an
            ' out-of-range row, the exception is swallowed and the boxes keep their text.
            txtRiga1.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga1
            txtRiga2.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga2
            txtRiga3.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga3
        Catch
        End Try
    End Sub

    Private Sub dgClienti_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgClienti.SelectionChanged
        Try
            ' Same load as on Click, but this one also fires on keyboard navigation. Setting the
            ' boxes raises their TextChanged handlers, which write the padded text back to this
            ' row.
            txtRiga1.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga1
            txtRiga2.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga2
            txtRiga3.Text = cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga3
        Catch
        End Try
    End Sub

    Private Sub txtRiga1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRiga1.TextChanged
        Try
            ' PadRight then Substring always stores exactly 24 characters: "ABC" is stored with 21
            ' trailing spaces, and 30 characters keep only the first 24.
            cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga1 = txtRiga1.Text.PadRight(24).Substring(0, 24)
        Catch
        End Try
    End Sub

    Private Sub txtRiga2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRiga2.TextChanged
        Try
            ' Same 24-character rule as Riga1, applied to the selected row's Riga2.
            cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga2 = txtRiga2.Text.PadRight(24).Substring(0, 24)
        Catch
        End Try
    End Sub

    Private Sub txtRiga3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRiga3.TextChanged
        Try
            ' Same 24-character rule, for Riga3.
            cfg.Clienti(dgClienti.SelectedCells(0).RowIndex).Riga3 = txtRiga3.Text.PadRight(24).Substring(0, 24)
        Catch
        End Try
    End Sub
End Class
