''' <summary>
''' Holds three groups of integer codes: the first four constants, the model numbers 1 to 9 that
''' Progetto.Attiva switches on, and the key-name layouts stored in Progetto.Tastiera. CEPPO shares
''' EDIT's value 2. nomeModelli lists names in model-code order, so code n is at index n − 1.
''' </summary>
Module DatiModelli

   Public Const CORIS As Integer = 1
   Public Const EDIT As Integer = 2
   Public Const BUFFETTI As Integer = 3
   Public Const CEPPO As Integer = 2

   Public Const ZERO7 As Integer = 1
   Public Const ZERO7_TT As Integer = 2
   Public Const ONE As Integer = 3
   Public Const SMARTY As Integer = 4
   Public Const ONE_LE As Integer = 5
   Public Const ONE_SX As Integer = 6
   Public Const SF As Integer = 7
   Public Const SEVEN_T As Integer = 8
   Public Const ZERO As Integer = 9

   Public Const KEY_5x8 As Integer = 1
   Public Const KEY_7x8 As Integer = 2
   Public Const KEY_8x5 As Integer = 3

   Public nomeModelli() As String = {"ZERO7", "ZERO7 TT", "ONE", "SMARTY", "ONE-LE", "ONE_SX", "SF-EP80", "SEVEN-T", "ZERO"}
   Public nomeModelliBuffetti() As String = {"", "", "POWER - P9", "COMPACT - C9", "", "", ""}

End Module
