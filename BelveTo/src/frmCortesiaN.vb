''' <summary>
''' Edits the courtesy print rows held in the shared cfg and saves them back to the temporary file
''' they were loaded from. On load, cfg is read from that file, the Cortesia array is sized or
''' filled to ModelloSelezionato.QuanteRigheCortesia rows and bound to the grid, and CheckBox2 shows
''' general option 12. Grid clicks toggle the check columns by hand and reformat the row text to the
''' model's header width. Saving derives each row's Modalita code, writes option 12 back and
''' serializes cfg.
''' </summary>
Public Class frmCortesiaN


    Private Sub frmCortesiaN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cfg = DeSerial(fileTemporaneo, cfg)
        Dim i As Int16
        ' A single stored row is grown to the model's row count, keeping row 0 and enabling it;
        ' with 4 rows, indices 1 to 3 get new Cortesia objects.
        If cfg.Cortesia.Length = 1 Then
            ReDim Preserve cfg.Cortesia(ModelloSelezionato.QuanteRigheCortesia - 1)
            For i = 1 To ModelloSelezionato.QuanteRigheCortesia - 1
                cfg.Cortesia(i) = New Cortesia
            Next
            cfg.Cortesia(0).Abilitata = True
        Else
            ' This branch assumes the array already has at least QuanteRigheCortesia entries and
            ' only fills the empty slots.
            For i = 1 To ModelloSelezionato.QuanteRigheCortesia - 1
                If cfg.Cortesia(i) Is Nothing Then
                    cfg.Cortesia(i) = New Cortesia
                End If
            Next
        End If

        If ModelloSelezionato.QuantiCharHeader > 24 Then
            dgCortesia.Columns(0).DefaultCellStyle.Font = New Drawing.Font("Courier New", 10)
        End If
        ' Rows as tall as their font and no shorter than the grid's own: Mono draws no text in a
        ' row shorter than either.
        dgCortesia.RowTemplate.Height = Math.Max(dgCortesia.RowTemplate.Height, dgCortesia.Columns(0).InheritedStyle.Font.Height + 4)
        CortesiaBindingSource.DataSource = cfg.Cortesia
        CaricaArrayOpzioniGenerali()
        Try
            ' If option 12 cannot be read, the checkbox keeps its designer state.
            Me.CheckBox2.Checked = arrayOpzioniGenerali(12)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CortesiaBindingNavigatorSaveItem_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CortesiaBindingNavigatorSaveItem.Click
        Dim i As Int16
        ' Enabled with double height gives "D", enabled alone gives "N" and disabled gives "0";
        ' empty slots are skipped.
        For i = 0 To ModelloSelezionato.QuanteRigheCortesia - 1
            If cfg.Cortesia(i) IsNot Nothing Then
                If cfg.Cortesia(i).Abilitata = True Then
                    If cfg.Cortesia(i).DoppiaAltezza = True Then
                        cfg.Cortesia(i).Modalita = "D"
                    Else
                        cfg.Cortesia(i).Modalita = "N"
                    End If
                Else
                    cfg.Cortesia(i).Modalita = "0"
                End If
            End If
        Next

        Try
            arrayOpzioniGenerali(12) = Me.CheckBox2.Checked
        Catch ex As Exception

        End Try


        ' Option 12 is stored before the options array is written out, so the checkbox state is
        ' saved with the others; cfg then goes to the same file Load read.
        ScaricaArrayOpzioniGenerali()
        Serial(fileTemporaneo, cfg)
    End Sub

    Private Sub dgCortesia_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCortesia.CellContentClick
        ' The check columns are negated here rather than left to the grid.
        If e.ColumnIndex = 1 Then
            dgCortesia.Item(1, e.RowIndex).Value = Not dgCortesia.Item(1, e.RowIndex).Value
        End If

        If e.ColumnIndex = 2 Then
            ' The value is read before it is toggled, so False means centring is being turned on.
            ' For a 24-character header, "CIAO" gets (24-4)\2 = 10 leading spaces, giving 14
            ' characters. Turning centring off only trims the text.
            If dgCortesia.Item(2, e.RowIndex).Value = False Then
                Dim tmp As String
                tmp = Trim(dgCortesia.Item(0, e.RowIndex).Value)
                tmp = tmp.ToUpper
                tmp = tmp.PadLeft(tmp.Length + (ModelloSelezionato.QuantiCharHeader - tmp.Length) \ 2)

                dgCortesia.Item(0, e.RowIndex).Value = tmp

            Else
                dgCortesia.Item(0, e.RowIndex).Value = Trim(dgCortesia.Item(0, e.RowIndex).Value)
            End If

            dgCortesia.Item(2, e.RowIndex).Value = Not dgCortesia.Item(2, e.RowIndex).Value
        End If
        If e.ColumnIndex = 3 Then
            ' Turning column 3 on shows the row text in red, and turning it off shows it in black.
            If dgCortesia.Item(3, e.RowIndex).Value = False Then
                dgCortesia.Item(0, e.RowIndex).Style.ForeColor = Color.Red
            Else
                dgCortesia.Item(0, e.RowIndex).Style.ForeColor = Color.Black
            End If
            dgCortesia.Item(3, e.RowIndex).Value = Not dgCortesia.Item(3, e.RowIndex).Value
        End If
    End Sub

    Private Sub dgCortesia_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCortesia.CellEndEdit
        If e.ColumnIndex = 0 Then

            Dim tmp As String
            tmp = dgCortesia.Item(0, e.RowIndex).Value
            ' Over-long text is reported and cut to QuantiCharHeader characters. All accepted text
            ' is stored in uppercase.
            If Len(dgCortesia.Item(0, e.RowIndex).Value) > ModelloSelezionato.QuantiCharHeader Then
                MsgBox("Il contenuto della singola riga di stampa non può essere di lungo di " & ModelloSelezionato.QuantiCharHeader.ToString & " caratteri.")
                tmp = tmp.Substring(0, ModelloSelezionato.QuantiCharHeader)
            End If
            ' An empty cell yields Nothing, which is stored as an empty string.
            If tmp Is Nothing Then
                tmp = ""
                tmp.PadLeft(ModelloSelezionato.QuantiCharHeader)
            End If
            dgCortesia.Item(0, e.RowIndex).Value = tmp.ToUpper

        End If
    End Sub


End Class
