''' <summary>
''' Holds the shared protocol settings: the revision code sent with commands, the fixed field widths
''' for article records, and the serial framing characters.
''' </summary>
Module CostantiGlobali

    Public Const REV_BELVETO As String = "04"
    Public Const LUNGHEZZA_DESCRIZIONE As Integer = 16
    Public Const LUNGHEZZA_CODICE As Integer = 13
    Public Const STX As Char = ChrW(&H2)
    Public Const EOT As Char = ChrW(&H4)
    Public Const ACK As Char = ChrW(&H6)
    Public Const SEP As String = ";"

End Module
