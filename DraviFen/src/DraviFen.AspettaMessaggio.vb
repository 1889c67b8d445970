Partial Module DraviFen

    ''' <summary>
    ''' Waits for one framed message through waitMessage, which answers it with ACK. Returns the
    ''' text without STX and EOT, or "" when no whole message arrives within three seconds.
    ''' </summary>
    Private Function AspettaMessaggio() As String
        Dim checkMsg As New waitMessage
        Dim autoEvt As New System.Threading.AutoResetEvent(False)
        Dim limite As Date = Now.AddSeconds(3)

        Do
            checkMsg.readMessaggio(autoEvt)
            If autoEvt.WaitOne(20, False) Then
                Return dataReceived.Trim(STX, EOT)
            End If
        Loop Until Now > limite

        Return ""
    End Function

End Module
