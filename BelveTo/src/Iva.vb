''' <summary>
''' Classe configurazione tabella iva
''' </summary>
Public Class Iva

    Private mDescrizione As String = ""
    ''' <summary>
    ''' The rate is kept as text and starts as "0", so a record never set reads as a zero rate
    ''' rather than empty.
    ''' </summary>
    Private mValore As String = "0"

    ''' <summary>
    ''' Descrizione
    ''' </summary>
    Public Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As String)
            mDescrizione = value
        End Set
    End Property
    ''' <summary>
    ''' Valore percentuale dell aliquota iva
    ''' </summary>
    Public Property Valore() As String
        Get
            Return mValore
        End Get
        Set(ByVal value As String)
            mValore = value
        End Set
    End Property

End Class
