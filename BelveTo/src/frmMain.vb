' Declares the controls and transmission state of the main WinForms window, a form split across
' partial class files. Menu items, toolbar buttons, a file grid, a picture box and a toolbar combo
' box are held as WithEvents fields, so handlers elsewhere in the class can bind to them with
' Handles. Three public TipoTasto arrays of different sizes and a few private fields hold a
' message count, a configuration error flag and the selected option index. The constructor builds
' the controls, and Dispose frees the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field holds Nothing until a control is assigned to it; on assignment any
    ''' Handles clauses naming the field attach to that control, and reassigning moves them to the
    ''' new one.
    ''' </summary>
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClientiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpzioniTrasferimentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDisegno As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VarieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgModello As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgElencoFile As System.Windows.Forms.DataGridView
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents NuovaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalvaComeModelloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbArticoliEsp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProtXonXoff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtSimT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VenditaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUltimoRecord As System.Windows.Forms.Label
    Friend WithEvents CassieriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RitardoTxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tastiera24TastiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tastiera60TastiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntestazioneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScannerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbilitaScannerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfiguraScanner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbilitazioneFunzioniConPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraficaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasferimentoDisegniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurazioneGraficaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasferimentoDisegniCon740E741ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Variabili relative al ciclo di trasmissione
    Public tasti(56) As TipoTasto
    ''' <summary>
    ''' A VB array bound is the highest index, not the length, so tasti24(24) has 25 elements (0 to
    ''' 24), tasti(56) has 57 and tasti60(60) has 61.
    ''' </summary>
    Public tasti24(24) As TipoTasto
    Public tasti60(60) As TipoTasto
    Dim numMessaggi As Integer ' numero messaggi trasmessi, valore della barra di progresso
    ''' <summary>
    ''' Starts False, like every Boolean field, until code sets it.
    ''' </summary>
    Dim ErroreConfigurazione As Boolean

    '=================================  Gestione Form Principale =====================================

    ' Indice dell'Opzione selezionata
    Dim indiceOpzione As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the control fields are assigned before any other code in
    ''' the form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not during
            ' finalization, and only when it was actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
