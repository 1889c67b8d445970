''' <summary>
''' Holds one operator record as three independent read/write values: a code, a description and an
''' enabled flag. A new instance starts enabled, with empty code and description. Each setter stores
''' its value as given and does not change the other two.
''' </summary>
Public Class Cassieri
    Private mDescrizione As String = ""
    Private mAbilitato As Boolean = True
    Private mCodice As String = ""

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
    ''' Codice cassiere
    ''' </summary>
    Public Property Codice() As String
        Get
            Return mCodice
        End Get
        Set(ByVal value As String)
            mCodice = value
        End Set
    End Property

    ''' <summary>
    ''' Abilitato operatore
    ''' </summary>
    Public Property Abilitato() As Boolean
        Get
            Return mAbilitato
        End Get
        Set(ByVal value As Boolean)
            mAbilitato = value
        End Set
    End Property

End Class
