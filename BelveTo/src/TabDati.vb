''' <summary>
''' Classe per l'accesso a tabella tabdati
''' </summary>
Public Class TabDati


    Private mFile As String = ""
    Private mRecord As Integer = 0

    ''' <summary>
    ''' Il nome del file e la corrispondente tabella dati
    ''' </summary>
    Public Property NomeFile() As String
        Get
            Return mFile
        End Get
        Set(ByVal value As String)
            mFile = value
        End Set
    End Property

    ''' <summary>
    ''' Numero Record
    ''' </summary>
    Public Property NumRecord() As String
        Get
            Return mRecord
        End Get
        Set(ByVal value As String)
            ' The text is converted to Integer, so "120" stores 120, while empty or non-numeric
            ' text raises an InvalidCastException.
            mRecord = value
        End Set
    End Property

End Class
