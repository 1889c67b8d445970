''' <summary>
''' Holds one general option: a numeric index, an on/off value and a description. Assigning Indice
''' also fills the description, either from listaOpzioni or with a numbered placeholder.
''' </summary>
Public Class OpzioniGenerali

    Private mIndice As Short = 0
    Private mValore As Boolean = False
    ''' <summary>
    ''' With no initializer, Descrizione returns Nothing until Indice or Descrizione is set.
    ''' </summary>
    Private mDescrizione As String

    Property Indice() As Short
        Get
            Return mIndice
        End Get
        Set(ByVal value As Short)
            ' Setting Indice overwrites Descrizione, so a custom description must be set
            ' afterwards.
            mIndice = value
            'Estrapolazione della stringa
            If value > listaOpzioni.Length OrElse value < 1 Then
                ' An index outside the list gives a placeholder; for example, 0 gives "OPZIONE N.
                ' 0".
                mDescrizione = "OPZIONE N. " + value.ToString
            Else
                ' Indice counts from 1, so value 1 reads listaOpzioni(0).
                mDescrizione = listaOpzioni(value - 1)
            End If
        End Set
    End Property

    Property Valore() As Boolean
        Get
            Return mValore
        End Get
        Set(ByVal value As Boolean)
            mValore = value
        End Set
    End Property

    Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As String)
            mDescrizione = value
        End Set
    End Property


End Class
