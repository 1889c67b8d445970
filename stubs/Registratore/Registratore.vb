' Stand-in for the cash register (a device, not rebuilt): it runs under Mono on the far end of the
' socat pty pair and answers the protocol that DraviFen and BelveTo use, from a memory kept in a
' plain text file, one record a line as the register sends it (PL items, PT totals, and so on).
' A drawing (a raw BMP, alone or after "DS0"/"DS1") is kept beside the memory file as
' disegno.bmp, disegno0.bmp or disegno1.bmp.
' A sale (frmVendita) is kept as it comes, one frame a line added at the end: under Xon-Xoff its
' "VE" lines and the closing "FD"; under keyboard simulation each key ("2PER", "800123PLU",
' "[1-TEN]").
' Registratore <port> <memory file> <serial> <revision> [S|N old hardware] [n: answer ER;n to OP]
Imports System.IO
Imports System.IO.Ports

Module Registratore

    Const STX As Char = ChrW(2)
    Const EOT As Char = ChrW(4)
    Const ACK As Char = ChrW(6)

    ' The record types of each section flag of "XD", in the order of the flags.
    ReadOnly sezioni() As String = {"HE", "TR", "RP", "MD", "PG", "IV", "PL", "PZ", "AU", "CN", "RS", "MS", "KB", "CS", "FR", "VR", "K2", "K6"}

    Dim porta As New SerialPort
    Dim fileMemoria As String
    Dim memoria As New List(Of String)
    Dim matricola As String
    Dim dataMatricola As String = "DT" & Now.ToString("ddMMyyyy")
    Dim revisione As String
    Dim vecchioHW As String = "N"
    Dim errore As String = ""
    Dim disegno As String = ""

    Sub Main(ByVal args() As String)
        porta.PortName = args(0)
        fileMemoria = args(1)
        matricola = args(2)
        revisione = args(3)
        If args.Length > 4 Then vecchioHW = args(4)
        If args.Length > 5 Then errore = args(5)
        If File.Exists(fileMemoria) Then memoria.AddRange(File.ReadAllLines(fileMemoria))

        porta.ReadTimeout = 2000
        porta.Open()
        Console.WriteLine("pronto")
        Do
            Elabora(LeggiFrame())
        Loop
    End Sub

    ' Reads one STX...EOT frame, skipping anything before STX and taking in any drawing on the
    ' way; waits as long as it takes.
    Function LeggiFrame() As String
        Dim testo As New System.Text.StringBuilder
        Dim c As Integer

        porta.ReadTimeout = SerialPort.InfiniteTimeout
        Do
            c = porta.ReadByte()
            If c = AscW("B"c) Then LeggiDisegno()
        Loop Until c = AscW(STX)
        porta.ReadTimeout = 2000
        Do
            c = porta.ReadByte()
            If c = AscW(EOT) Then Return testo.ToString
            testo.Append(ChrW(c))
        Loop
    End Function

    ' A BMP whose "B" has been read: the rest, to the file size in bytes 2-5 of its header.
    Sub LeggiDisegno()
        Dim bmp As New List(Of Byte)
        bmp.Add(AscW("B"c))
        porta.ReadTimeout = 2000
        Do While bmp.Count < 6 OrElse bmp.Count < BitConverter.ToInt32(bmp.ToArray, 2)
            bmp.Add(CByte(porta.ReadByte()))
        Loop
        File.WriteAllBytes(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(fileMemoria)), "disegno" & disegno & ".bmp"), bmp.ToArray)
        disegno = ""
        porta.ReadTimeout = SerialPort.InfiniteTimeout
    End Sub

    Sub Rispondi(ByVal testo As String)
        porta.Write(testo)
    End Sub

    ' Answers ACK, then leaves the PC time to take it alone before the first message follows.
    Sub RispondiPoiInvia()
        Rispondi(ACK)
        Threading.Thread.Sleep(200)
    End Sub

    ' Sends one framed message and waits for the PC's ACK; False when none comes.
    Function Invia(ByVal testo As String) As Boolean
        porta.Write(STX & testo & EOT)
        Try
            Do
            Loop Until porta.ReadByte() = AscW(ACK)
            Return True
        Catch ex As TimeoutException
            Return False
        End Try
    End Function

    Sub Elabora(ByVal msg As String)
        Dim campi() As String = msg.Split(";"c)
        Dim comando As String = Left(msg, 2)

        Select Case comando
            Case "OP"
                If errore <> "" Then
                    Rispondi(STX & "ER;" & errore & EOT)
                ElseIf campi.Length > 1 AndAlso Password() <> "" AndAlso campi(1) <> Password() Then
                    Rispondi(STX & "ER;3" & EOT)
                Else
                    RispondiPoiInvia()
                    If Invia("MT;" & matricola & ";" & dataMatricola) Then Invia("RV;" & revisione & ";" & vecchioHW)
                End If
            Case "XD", "XM", "XT", "XP", "XL"
                If Not CodiceValido(msg.Substring(2, 16)) Then
                    Rispondi(STX & "ER;4" & EOT)
                    Return
                End If
                If comando = "XP" Or comando = "XL" Then
                    Rispondi(ACK)
                Else
                    RispondiPoiInvia()
                End If
                If comando = "XD" Then InviaSezioni(msg.Substring(20))
                If comando = "XM" Or comando = "XT" Then InviaTotali(comando = "XT", msg.EndsWith(";S"))
            Case "DL"
                memoria.RemoveAll(Function(r) r.StartsWith("PL;") Or r.StartsWith("PT;"))
                Salva()
                Rispondi(ACK)
            Case "DS"
                disegno = msg.Substring(2)
                Rispondi(ACK)
            Case "CL"
                Rispondi(ACK)
            Case "VE", "FD"
                Vendita(msg)
            Case Else
                ' Not a record ("XX;..."): a key of the simulated keyboard.
                If Mid(msg, 3, 1) <> ";" Then
                    Vendita(msg)
                    Return
                End If
                ' A record: it takes the place of the one with the same type and number.
                ' Items end with ";" as the register sends them; a courtesy line without its
                ' number (single-line models) is sent back without the ";" after its text.
                If comando = "PL" And Not msg.EndsWith(";") Then msg &= ";"
                If comando = "TR" And campi.Length = 3 Then msg = msg.TrimEnd(";"c)
                Memorizza(msg)
                Rispondi(ACK)
        End Select
    End Sub

    ' The function password, as "VR;3;<password>;<flags>" set it.
    Function Password() As String
        Dim r As String = memoria.Find(Function(x) x.StartsWith("VR;3;"))
        If r Is Nothing Then Return ""
        Return r.Split(";"c)(2)
    End Function

    ' The code after "X." is Cripta over characters 3-10 of the serial or 2-9 of the date field.
    Function CodiceValido(ByVal codice As String) As Boolean
        Return codice = Cripta(matricola.Substring(3, 8)) Or codice = Cripta(dataMatricola.Substring(2, 8))
    End Function

    Function Cripta(ByVal testo As String) As String
        Dim risultato() As Byte = New Criptazione.Cript().Cripta(System.Text.Encoding.ASCII.GetBytes(testo), New Byte(15) {})
        Return BitConverter.ToString(risultato, 0, 8).Replace("-", "")
    End Function

    ' Sends the records of each flagged section (every section when no flag is given), the
    ' revision, then FD. A SMARTY or a ONE-LE (serial "SM", "LE") has no invoice section: its FR
    ' records go with Varie, as the PC sends them to it.
    Sub InviaSezioni(ByVal flag As String)
        For Each r As String In memoria.ToArray
            Dim i As Integer = Array.IndexOf(sezioni, Left(r, 2))
            If i = Array.IndexOf(sezioni, "FR") And (matricola.StartsWith("SM") Or matricola.StartsWith("LE")) Then i = Array.IndexOf(sezioni, "VR")
            If i >= 0 AndAlso (flag = "" OrElse (i < flag.Length AndAlso flag(i) = "1"c)) Then
                If Not Invia(r) Then Return
            End If
        Next
        If Invia("RV;" & revisione & ";" & vecchioHW) Then Invia("FD")
    End Sub

    ' "XM" sends the totals of the items sold, "XT" every item followed by its totals; "S" zeroes
    ' the totals once they are sent.
    Sub InviaTotali(ByVal conArticoli As Boolean, ByVal azzera As Boolean)
        For Each r As String In memoria.ToArray
            Dim campi() As String = r.Split(";"c)
            If conArticoli And campi(0) = "PL" Then
                Dim totale As String = memoria.Find(Function(x) x.StartsWith("PT;" & campi(1) & ";"))
                If Not Invia(r) OrElse Not Invia(If(totale, "PT;" & campi(1) & ";0;0")) Then Return
            ElseIf Not conArticoli And campi(0) = "PT" AndAlso Val(campi(3)) <> 0 Then
                If Not Invia(r) Then Return
            End If
        Next
        If Invia("FD") And azzera Then
            For i = 0 To memoria.Count - 1
                If memoria(i).StartsWith("PT;") Then memoria(i) = "PT;" & memoria(i).Split(";"c)(1) & ";0;0"
            Next
            Salva()
        End If
    End Sub

    ' A record takes the place of the one with the same type and number: the number is the
    ' second field, the third for a courtesy line ("TR;text;n;mode").
    Sub Memorizza(ByVal record As String)
        Dim tipo As String = Left(record, 3)
        Dim n As Integer = If(tipo = "TR;", 2, 1)
        Dim numero As String = (record & ";;").Split(";"c)(n)
        Dim i As Integer = memoria.FindIndex(Function(x) x.StartsWith(tipo) And (x & ";;").Split(";"c)(n) = numero)
        If i >= 0 Then memoria(i) = record Else memoria.Add(record)
        Salva()
    End Sub

    ' What a sale sends is added as it comes, in order.
    Sub Vendita(ByVal frame As String)
        memoria.Add(frame)
        Salva()
        Rispondi(ACK)
    End Sub

    Sub Salva()
        File.WriteAllLines(fileMemoria, memoria)
    End Sub

End Module
