''' <summary>
''' Tabella Clienti
''' </summary>
Public Class Clienti

    Private mDescrizione As String = ""
    ''' <summary>
    ''' The maximum is kept as text and starts empty; nothing here converts it to an amount or
    ''' checks it.
    ''' </summary>
    Private mMax As String = ""
    ''' <summary>
    ''' The VAT number and tax code are stored as given, with no length or format check in this
    ''' class.
    ''' </summary>
    Private mPIva As String = ""
    Private mCF As String = ""
    ''' <summary>
    ''' Riga1 to Riga3 are declared without an access modifier; in a class VB makes such properties
    ''' Public, same as the others.
    ''' </summary>
    Private mRiga1 As String = ""
    Private mRiga2 As String = ""
    Private mRiga3 As String = ""

    ''' <summary>
    ''' Descrizione del cliente o della tipologia conto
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
    ''' Valore monetario massimo consentito al cliente.
    ''' </summary>
    Public Property Max() As String
        Get
            Return mMax
        End Get
        Set(ByVal value As String)
            mMax = value
        End Set
    End Property
    ''' <summary>
    ''' Partita iva del cliente
    ''' </summary>
    Public Property PIva() As String
        Get
            Return mPIva
        End Get
        Set(ByVal value As String)
            mPIva = value
        End Set
    End Property
    ''' <summary>
    ''' codice fiscale del cliente
    ''' </summary>
    Public Property CF() As String
        Get
            Return mCF
        End Get
        Set(ByVal value As String)
            mCF = value
        End Set
    End Property
    ''' <summary>
    ''' Riga indirizzo aggiuntiva per la stampa dello scontrino
    ''' </summary>
    Property Riga1() As String
        Get
            Return mRiga1
        End Get
        Set(ByVal value As String)
            mRiga1 = value
        End Set
    End Property
    ''' <summary>
    ''' Riga indirizzo aggiuntiva per la stampa dello scontrino
    ''' </summary>
    Property Riga2() As String
        Get
            Return mRiga2
        End Get
        Set(ByVal value As String)
            mRiga2 = value
        End Set
    End Property
    ''' <summary>
    ''' Riga indirizzo aggiuntiva per la stampa dello scontrino
    ''' </summary>
    Property Riga3() As String
        Get
            Return mRiga3
        End Get
        Set(ByVal value As String)
            mRiga3 = value
        End Set
    End Property
End Class
