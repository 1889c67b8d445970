Imports System.Data.OleDb

Namespace dbDataSetTableAdapters

    ''' <summary>
    ''' Reads table ARTPRO of db.mdb (connection string My.Settings.dbConnectionString) into
    ''' dbDataSet.ARTPRO.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class ARTPROTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private mClearBeforeFill As Boolean = True

        ''' <summary>
        ''' When True, Fill empties the table before reading.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return mClearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                mClearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the number of rows read.
        ''' </summary>
        Public Function Fill(ByVal dataTable As dbDataSet.ARTPRODataTable) As Integer
            Return LeggiTabella(dataTable, "SELECT INCROCIO, REPARTO, DESCAS, PRZVND FROM ARTPRO", mClearBeforeFill)
        End Function

    End Class

    ''' <summary>
    ''' Reads table INCROCI (EAN code of each article) of db.mdb into dbDataSet.INCROCI.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class INCROCITableAdapter
        Inherits Global.System.ComponentModel.Component

        Private mClearBeforeFill As Boolean = True

        Public Property ClearBeforeFill() As Boolean
            Get
                Return mClearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                mClearBeforeFill = value
            End Set
        End Property

        Public Function Fill(ByVal dataTable As dbDataSet.INCROCIDataTable) As Integer
            Return LeggiTabella(dataTable, "SELECT EAN_CODE, INCROCIO FROM INCROCI", mClearBeforeFill)
        End Function

    End Class

    Friend Module AccessoDb

        ''' <summary>
        ''' Runs the query over My.Settings.dbConnectionString. Its |DataDirectory| is the work
        ''' folder, where frmArticoliEsp looks for db.mdb.
        ''' </summary>
        Friend Function LeggiTabella(ByVal dataTable As DataTable, ByVal query As String, ByVal svuota As Boolean) As Integer
            AppDomain.CurrentDomain.SetData("DataDirectory", DatiGlobali.cartellaLavoro)
            Using connessione As New OleDbConnection(My.Settings.dbConnectionString)
                Using adapter As New OleDbDataAdapter(query, connessione)
                    If svuota Then dataTable.Clear()
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function

    End Module

End Namespace
