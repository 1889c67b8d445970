''' <summary>
''' Classe configurazione tabella autorizzazioni
''' </summary>
Public Class Autorizzazioni

    ''' <summary>
    ''' Position of the authorization, read as 1-based: the Indice setter looks up its description
    ''' at element Indice - 1.
    ''' </summary>
    Private mIndice As Short
    ''' <summary>
    ''' A new authorization starts disabled, with empty code and description.
    ''' </summary>
    Private mAbilitato As Boolean = False
    Private mCodice As String = ""
    Private mDescrizione As String = ""

    Property Indice() As Short
        Get
            Return mIndice
        End Get
        Set(ByVal value As Short)
            ' Storing the index also replaces mDescrizione with the matching list entry, so Indice
            ' 3 loads element 2. A Descrizione set earlier is lost, while one set afterwards wins.
            mIndice = value
            'Estrapolazione della stringa
            mDescrizione = listaAutorizzazioni(value - 1)
        End Set
    End Property
    ''' <summary>
    ''' Descrizione dell'autorizzazione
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
    ''' Indica se l'autorizzazione e abilitata
    ''' </summary>
    Public Property Abilitato() As Boolean
        Get
            Return mAbilitato
        End Get
        Set(ByVal value As Boolean)
            mAbilitato = value
        End Set
    End Property
    ''' <summary>
    ''' Codice dell'autorizzazione
    ''' </summary>
    Public Property Codice() As String
        Get
            Return mCodice
        End Get
        Set(ByVal value As String)
            mCodice = value
        End Set
    End Property


End Class
