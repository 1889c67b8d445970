''' <summary>
''' The first window: the user picks the register model, and frmMain opens for it. The
''' toolbar's Modello button hides frmMain and shows this window again.
''' </summary>
Public Class frmSelezionaModello

    Private Sub frmSelezionaModello_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' List position + 1 is the model number (DatiModelli: SF, 7, is "SF-EP80" at 6).
        lstModelli.Items.AddRange(DatiModelli.nomeModelli)
        lstModelli.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If lstModelli.SelectedIndex < 0 Then Exit Sub
        SelezionaModello(lstModelli.SelectedIndex + 1)
    End Sub

    Private Sub lstModelli_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstModelli.DoubleClick
        cmdOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Activates the model (Attiva makes the new configuration through frmMain.NuovaConfig),
    ''' then shows frmMain and hides this window.
    ''' </summary>
    Public Sub SelezionaModello(ByVal modello As Short)
        DatiGlobali.ModelloSelezionato = New Progetto
        DatiGlobali.ModelloSelezionato.Attiva(modello)
        frmMain.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' This is the main form, so closing it ends the program.
    ''' </summary>
    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.Close()
    End Sub

End Class
