' Declares the controls and shared state of a patient-record window built on a ribbon form. The
' ribbon carries buttons for record actions, for moving between records and for printing, while a
' tabbed panel holds personal and contact fields and three grids. Each grid is paired by name with
' its own typed dataset, OleDb data adapter and context menu. The constructor builds every control
' through InitializeComponent before anything else can touch them, and Dispose releases the
' component container before handing off to the base form.
Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Command

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPaziente
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets Handles clauses attach event handlers, and assigning a new object
    ''' to the field moves those handlers onto it automatically.
    ''' </summary>
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonButton_HomeAzione_Registra As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeFinestra_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup_HomeAzione As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeAzione_Nuovo As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonButton_HomeAzione_Modifica As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeAzione_Cancella As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonGroup_HomeSpostamento As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeSpostamento_Inizio As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeSpostamento_Indietro As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator3 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonEditBox_HomeSpostamento_Posizione As C1.Win.C1Ribbon.RibbonEditBox
    Friend WithEvents RibbonSeparator4 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonButton_HomeSpostamento_Fine As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeSpostamento_Avanti As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeStampa As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton_HomeStampa_Anteprima As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton_HomeStampa_Stampa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup_HomeFinestra As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    ''' <summary>
    ''' The edit boxes hold the patient's surname, name, address and contacts, and the masked boxes
    ''' restrict what can be typed into CAP, province and mobile number.
    ''' </summary>
    Friend WithEvents editCognome As System.Windows.Forms.TextBox
    Friend WithEvents lblNominativo As System.Windows.Forms.Label
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents editCellulare1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editFax As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents editProvincia As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editCAP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents editEmail As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono3 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents editCitta As System.Windows.Forms.TextBox
    Friend WithEvents editIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblCellulare1 As System.Windows.Forms.Label
    Friend WithEvents lblRecapiti As System.Windows.Forms.Label
    Friend WithEvents lblProvincia As System.Windows.Forms.Label
    Friend WithEvents lblCitta As System.Windows.Forms.Label
    Friend WithEvents lblCAP As System.Windows.Forms.Label
    Friend WithEvents lblIndirizzo As System.Windows.Forms.Label
    Friend WithEvents RibbonButton_HomeAzione_Annulla As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents lblSesso As System.Windows.Forms.Label
    Friend WithEvents editNome As System.Windows.Forms.TextBox
    Friend WithEvents cbSesso As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblComuneNascita As System.Windows.Forms.Label
    Friend WithEvents deditDataNascita As C1.Win.C1Input.C1DateEdit
    Friend WithEvents lblDataNascita As System.Windows.Forms.Label
    Friend WithEvents editComuneNascita As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The three grids list the patient's admissions, folders and requests, and each pairs with the
    ''' dataset, adapter, ID field and insert flag of the same suffix below.
    ''' </summary>
    Friend WithEvents dgrRicoveri As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dgrCartelle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dgrRichieste As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' The Global prefix resolves these typed datasets from the root namespace, so a nested name
    ''' cannot hide them.
    ''' </summary>
    Friend WithEvents dsPaziente_Cartella As Global.ArchCartDermo.NET.dsPaziente_Cartella
    Friend WithEvents dsPaziente_Ricovero As Global.ArchCartDermo.NET.dsPaziente_Ricovero
    Friend WithEvents dsPaziente_Richiesta As Global.ArchCartDermo.NET.dsPaziente_Richiesta
    ''' <summary>
    ''' Each grid's context menu offers deletion, and the requests menu also clears individual dates
    ''' or prints the delegation sheet.
    ''' </summary>
    Friend WithEvents ctmsCartelle As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCartelle_Cancella As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmsRicoveri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRicoveri_Cancella As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmsRichieste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRichieste_Cancella As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData_UltimataIl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData_ConsegnataIl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData_RestituitaIl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRichieste_AnnullaData_BollaDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRichieste_StampaFoglioDelega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

    ' definizione variabili

    Public oDataConnection As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' These public fields can be read or assigned by any code holding the form. An Integer starts
    ''' at 0, a String or object reference at Nothing, and a Boolean at False until something sets
    ''' it.
    ''' </summary>
    Public oDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Public oDataTable As System.Data.DataTable
    Public iID As Integer
    Public sModalitaForm As String
    Public dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public bEffettuataModifica As Boolean


    ''' <summary>
    ''' There is one adapter per grid dataset. It stays Nothing until it is created, so any fill or
    ''' update must come after that.
    ''' </summary>
    Private daPaziente_Cartella As System.Data.OleDb.OleDbDataAdapter
    Private daPaziente_Ricovero As System.Data.OleDb.OleDbDataAdapter
    Private daPaziente_Richiesta As System.Data.OleDb.OleDbDataAdapter
    Private dcmdCommand As OleDbCommand
    ''' <summary>
    ''' These hold the ID of the row being worked on in each grid and start at 0.
    ''' </summary>
    Private iIDCartella As Integer
    Private iIDRicovero As Integer
    Private iIDRichiesta As Integer

    ''' <summary>
    ''' A CurrencyManager tracks the current position within a bound list. The view and row-view
    ''' fields hold a filtered view and one row of it.
    ''' </summary>
    Private cm As CurrencyManager
    Private oDataView As DataView
    Private oDataRowView As DataRowView

    ''' <summary>
    ''' These keep who created the record and when. The DateTime defaults to DateTime.MinValue until
    ''' it is assigned.
    ''' </summary>
    Private iIDUsersCreate As Integer
    Private dDataCreate As DateTime
    ''' <summary>
    ''' This stays Nothing until a status form is created and assigned.
    ''' </summary>
    Private oFrmStato As FrmStato

    Private sTabellaReLoad As String


    ''' <summary>
    ''' These flags start False. The per-grid insert flags record, separately for each grid, whether
    ''' a cell insert is under way.
    ''' </summary>
    Private bFrm_Closing As Boolean
    Private bCartelle_CellInsert As Boolean
    Private bRicoveri_CellInsert As Boolean
    Private bRichieste_CellInsert As Boolean

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over the constructor instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form's Dispose still runs even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization and managed objects must
            ' not be touched. The container can also be Nothing if no component was ever added to
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose releases the form's own handle and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
