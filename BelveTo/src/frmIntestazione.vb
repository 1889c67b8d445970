''' <summary>
''' Edits the header lines in a grid bound to DatiGlobali.cfg.Intestazione. On load the
''' configuration is read back from DatiGlobali.fileTemporaneo, and saving writes it to the same
''' file. The grid's click handler flips the three checkbox columns itself, and it re-pads or
''' recolours the text column to match. Editing the text truncates it to QuantiCharHeader characters
''' and upper-cases it. Before writing, saving turns each line's Abilitata and DoppiaAltezza flags
''' into a one-letter Modalita code.
''' </summary>
Public Class frmIntestazione
    Private Sub frmIntestazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid shows what was last written to the file, not whatever cfg held in memory.
        DatiGlobali.cfg = DatiGlobali.DeSerial(DatiGlobali.fileTemporaneo, DatiGlobali.cfg)
        IntestazioneBindingSource.DataSource = DatiGlobali.cfg.Intestazione

        ' Headers wider than 24 characters get a fixed-width font, so padded centring lines up on
        ' screen.
        If DatiGlobali.ModelloSelezionato.QuantiCharHeader > 24 Then
            dgIntestazione.Columns(0).DefaultCellStyle.Font = New Font("Courier New", 10)
        End If
        ' Rows as tall as their font and no shorter than the grid's own: Mono draws no text in a
        ' row shorter than either.
        dgIntestazione.RowTemplate.Height = Math.Max(dgIntestazione.RowTemplate.Height, dgIntestazione.Columns(0).InheritedStyle.Font.Height + 4)
        ' The template only affects new rows, so rows created by binding are resized one by one.
        For Each riga As DataGridViewRow In dgIntestazione.Rows
            riga.Height = dgIntestazione.RowTemplate.Height
        Next

    End Sub

    Private Sub IntestazioneBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntestazioneBindingNavigatorSaveItem.Click
        Dim i As Int16 = 0

        ' Indexes 0 to 7 are visited, so Intestazione must hold at least eight entries. Disabled
        ' gives "0", enabled gives "D" if double height and "N" otherwise.
        Do
            If DatiGlobali.cfg.Intestazione(i).Abilitata Then
                If DatiGlobali.cfg.Intestazione(i).DoppiaAltezza Then
                    DatiGlobali.cfg.Intestazione(i).Modalita = "D"
                Else
                    DatiGlobali.cfg.Intestazione(i).Modalita = "N"
                End If
            Else
                DatiGlobali.cfg.Intestazione(i).Modalita = "0"
            End If

            i += 1
        Loop While i <= 7

        ' Modalita must be set first, because it is saved along with the flags.
        DatiGlobali.Serial(DatiGlobali.fileTemporaneo, DatiGlobali.cfg)
    End Sub


    Private Sub dgIntestazione_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgIntestazione.CellContentClick
        If e.ColumnIndex = 1 Then
            ' The handler flips the checkbox value itself, so the tests below read the state from
            ' before the click.
            dgIntestazione(1, e.RowIndex).Value = Not dgIntestazione(1, e.RowIndex).Value
        End If

        If e.ColumnIndex = 2 Then
            If dgIntestazione(2, e.RowIndex).Value = False Then
                Dim stringa As String = Trim(CStr(dgIntestazione(0, e.RowIndex).Value))
                stringa = stringa.ToUpper
                ' Half the spare width goes on the left. With width 24, "ABC" gets (24-3)\2 = 10
                ' spaces, making 13 characters. A line already too long comes back unchanged.
                stringa = stringa.PadLeft(stringa.Length + (DatiGlobali.ModelloSelezionato.QuantiCharHeader - stringa.Length) \ 2)
                dgIntestazione(0, e.RowIndex).Value = stringa
            Else
                ' Unchecking only trims the text; it keeps its upper case.
                dgIntestazione(0, e.RowIndex).Value = Trim(CStr(dgIntestazione(0, e.RowIndex).Value))
            End If
            
            dgIntestazione(2, e.RowIndex).Value = Not dgIntestazione(2, e.RowIndex).Value
        End If

        If e.ColumnIndex = 3 Then

            ' Checking this column turns the text red and unchecking turns it black.
            If dgIntestazione(3, e.RowIndex).Value = False Then
                dgIntestazione(0, e.RowIndex).Style.ForeColor = Color.Red
            Else
                dgIntestazione(0, e.RowIndex).Style.ForeColor = Color.Black
            End If
            dgIntestazione(3, e.RowIndex).Value = Not dgIntestazione(3, e.RowIndex).Value
        End If

    End Sub

    Private Sub dgIntestazione_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgIntestazione.CellEndEdit
        If e.ColumnIndex = 0 Then
            Dim myString As String = dgIntestazione(0, e.RowIndex).Value

            ' Len of Nothing is 0, so an empty cell skips the truncation and is handled below.
            If Len(dgIntestazione(0, e.RowIndex).Value) > DatiGlobali.ModelloSelezionato.QuantiCharHeader Then
                MsgBox("Il contenuto della singola riga di stampa non può essere di lungo di " & DatiGlobali.ModelloSelezionato.QuantiCharHeader & " caratteri.")
                myString = myString.Substring(0, DatiGlobali.ModelloSelezionato.QuantiCharHeader)

            End If

            ' An emptied cell becomes a full-width line of spaces.
            If myString Is Nothing Then
                myString = ""
                myString = myString.PadLeft(DatiGlobali.ModelloSelezionato.QuantiCharHeader)

            End If

            dgIntestazione(0, e.RowIndex).Value = myString.ToUpper

        End If
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub dgIntestazione_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgIntestazione.DataError
    End Sub


End Class
