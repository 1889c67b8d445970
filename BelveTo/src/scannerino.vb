''' <summary>
''' This declares no members, so it behaves exactly as BelveTo.Scanner.
''' </summary>
Public Class scannerino
    Inherits BelveTo.Scanner
End Class
