''' <summary>
''' Lets the user choose which groups of data to send to the selected till model, and sends them as
''' one "VR;3" command protected by a five-digit password. On load, the form shows or hides the
''' option boxes and sets the send button's picture from DatiGlobali.ModelloSelezionato. The
''' chkAbilita toggle enables or disables the other controls. The send handler checks the password,
''' opens the port through frmMain.OpenCom2, builds the command from every box and sends it through
''' com.
''' </summary>
Public Class frmAbilitaFunzioni

    Private Sub frmAbilitaFunzioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hiding a box does not clear it, so a hidden box still adds its Checked state to the
        ' command built in cmdTrasmetti_Click.
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SMARTY Or DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO Or DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ONE_LE Then
            chkTrasfFattura.Visible = False
        End If
        If DatiGlobali.ModelloSelezionato.ConfigurazioneTastiera = True Then
            chkTrasfTastiera.Visible = True
        Else : chkTrasfTastiera.Visible = False
        End If
        If DatiGlobali.ModelloSelezionato.MessaggioPubblicitario = True Then

            chkTrasfMessaggioPubblicitario.Visible = True
        Else : chkTrasfMessaggioPubblicitario.Visible = False
        End If
        ' The 24- and 60-key boxes appear only for SF, which also gets the "40 tasti" label
        ' below.
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SF Then
            chkTastiera24.Visible = True : chkTastiera60.Visible = True

        End If
        If DatiGlobali.ModelloSelezionato.Cassieri = True Then

            chkTrasfCassieri.Visible = True
        End If
        ' Sets the send button image and the keyboard label by model; any model not named here
        ' gets the One_Tx image.
        If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO7 Or DatiGlobali.ModelloSelezionato.Modello = DatiModelli.ZERO7_TT Or DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SEVEN_T Then
            cmdTrasmetti.Image = My.Resources.zero7_img_Tx
            chkTrasfTastiera.Text = "Tastiera"
        ElseIf DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SF Then
            cmdTrasmetti.Image = My.Resources.SF_Tx
            chkTrasfTastiera.Text = "Tastiera (40 tasti)"
        Else
            chkTrasfTastiera.Text = "Tastiera"

            If DatiGlobali.ModelloSelezionato.Modello = DatiModelli.SMARTY Then
                cmdTrasmetti.Image = My.Resources.Smarty_Tx
            Else
                cmdTrasmetti.Image = My.Resources.One_Tx

            End If
        End If

    End Sub

    Private Sub chkAbilita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAbilita.CheckedChanged
        Dim obj As Control
        For Each obj In Me.Controls
            ' Controls tagged 1 keep their state; every other control follows the toggle.
            If obj.Tag <> 1 Then obj.Enabled = chkAbilita.Checked
        Next
        If chkAbilita.Checked = True Then txtPwd.Focus() : txtPwd.SelectAll()
    End Sub

    Private Sub cmdTrasmetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrasmetti.Click
        Dim sM As String
        pwdTrasmissione = txtPwd.Text
        ' For example, "1234" fails on length and "12a45" fails IsNumeric; in both cases no port
        ' is opened and nothing is sent.
        If pwdTrasmissione.Length <> 5 Or Not IsNumeric(pwdTrasmissione) Then
            MsgBox("La password inserita deve essere di 5 cifre numeriche")
            Exit Sub
        End If
        ' If the port cannot be opened, no command is built and the form stays open.
        If frmMain.OpenCom2(0) = False Then
            Exit Sub
        End If

        ' The flags follow the password in this fixed order, one ConvTF value per box, so
        ' reordering the concatenations moves each box to a different position in the command.
        sM = "VR;3;" + txtPwd.Text + ";" + ConvTF(chkTrasfIntestazione.Checked) + ConvTF(chkTrasfCortesia.Checked) + ConvTF(chkTrasfReparti.Checked) + ConvTF(chkTrasfModificatori.Checked)
        sM = sM + ConvTF(chkTrasfPagamenti.Checked) + ConvTF(chkTrasfIva.Checked) + ConvTF(chkTrasfArticoli.Checked) + ConvTF(chkTrasfOpzioni.Checked)
        sM = sM + ConvTF(chkTrasfAutorizzazioni.Checked) + ConvTF(chkTrasfClienti.Checked) + ConvTF(chkTrasfRagioneSocialeClienti.Checked)
        sM = sM + ConvTF(chkTrasfMessaggioPubblicitario.Checked) + ConvTF(chkTrasfTastiera.Checked) + ConvTF(chkTrasfCassieri.Checked) + ConvTF(chkTrasfFattura.Checked) + ConvTF(chkTrasfVarie.Checked) + ConvTF(chkTastiera24.Checked) + ConvTF(chkTastiera60.Checked)

        ' The pause comes after the port is opened and before the command is sent; FineLD is then
        ' called on com before the form closes.
        System.Threading.Thread.Sleep(200)
        com.Trasmetti(sM)
        com.FineLD()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form without opening the port or sending anything.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Me.Close()
    End Sub
End Class
