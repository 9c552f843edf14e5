' Edits one staff record at a time from a table shown in a C1TrueDBGrid that the caller supplies,
' switching between view, new and modify modes held in sModalitaForm. Moving through records
' changes the grid's current row, and Visione then copies that row into the controls through
' InizializzaCampi. Registra goes the other way: AggiornaCampi writes the controls into a new or
' existing DataRowView, which is then inserted or updated through the shared adapter. Editing an
' existing row first takes a database row lock and reloads the row, and the lock is released on
' save, cancel or close. The caller must set oDataConnection, oDataAdapter, oDataTable, dgr and
' iID before the form loads. Area, Ruolo and Autorizzazione are stored as integer flags, and
' passwords as Base64 hashes with a Base64 salt per record.
Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid
Public Class FrmPersonale

    '*****************************************************************************************************************************************
    'Variabili Publiche
    '*****************************************************************************************************************************************
    Public oDataConnection As OleDbConnection
    ''' <summary>
    ''' Passed unchanged to Table_Insert, Table_Update and Table_Delete, which write the edited row
    ''' back to the database.
    ''' </summary>
    Public oDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Table behind the grid. Its DefaultView becomes oDataView when the form opens with iID = -1,
    ''' and Cancella deletes only while this table still has rows.
    ''' </summary>
    Public oDataTable As DataTable

    Public iID As Integer
    ''' <summary>
    ''' Stored Password column of the loaded row, which is the Base64 hash shown in the password
    ''' box. AggiornaCampi rehashes only when the box text differs from this value, so an untouched
    ''' box keeps the existing hash and timestamp.
    ''' </summary>
    Public sPassword_Old As String
    ''' <summary>
    ''' Same role as sPassword_Old, for the PasswordDispositiva column.
    ''' </summary>
    Public sPasswordDispositiva_Old As String

    ''' <summary>
    ''' Current mode, compared against jModalitaSchedaVisione, jModalitaSchedaNuovo and
    ''' jModalitaSchedaModifica. It decides which buttons and controls are enabled and whether
    ''' AggiornaCampi and Registra insert or update. Any value other than view mode makes
    ''' Frm_Closing offer to save.
    ''' </summary>
    Public sModalitaForm As String
    ''' <summary>
    ''' Grid owned by the caller. Its Row property is the record pointer for every navigation
    ''' method, and its DataSource and DataMember give the CurrencyManager that rows are read
    ''' through.
    ''' </summary>
    Public dgr As C1TrueDBGrid
    ''' <summary>
    ''' Set to True by Registra before it writes and by Cancella after a delete, so the caller can
    ''' tell after the form closes whether the table changed. Frm_Load resets it to False.
    ''' </summary>
    Public bEffettuataModifica As Boolean

    '*****************************************************************************************************************************************
    'Variabili Private
    '*****************************************************************************************************************************************
    Private dcmdCommand As OleDbCommand

    ''' <summary>
    ''' CurrencyManager over the grid's binding. cm.List(i) is the DataRowView that InizializzaCampi
    ''' shows for grid row i.
    ''' </summary>
    Private cm As CurrencyManager
    ''' <summary>
    ''' View that new rows are added to. Its Count decides whether Annulla, Registra and Cancella
    ''' show a record, start a new one or close the form.
    ''' </summary>
    Private oDataView As DataView
    ''' <summary>
    ''' Row last loaded by InizializzaCampi. AggiornaCampi edits it in place in modify mode,
    ''' Modifica passes it to spDataRowView_ReLoad, and Cancella deletes it.
    ''' </summary>
    Private oDataRowView As DataRowView
    ''' <summary>
    ''' Creator of the record on screen, kept so that an update writes it back unchanged. BlankCampi
    ''' sets it to the current user.
    ''' </summary>
    Private iIDUsersCreate As Integer
    ''' <summary>
    ''' Creation date of the record on screen. When the stored DataCreate is null, InizializzaCampi
    ''' falls back to the current time.
    ''' </summary>
    Private dDataCreate As Date
    ''' <summary>
    ''' Progress window, created and shown only in builds without DEBUG.
    ''' </summary>
    Private oFrmStato As FrmStato
    ''' <summary>
    ''' Table name passed to the lock, unlock, lock-owner and reload helpers. Frm_Load sets it to
    ''' Personale.
    ''' </summary>
    Private sTabellaReLoad As String
    Private bFrm_Closing As Boolean

    '*****************************************************************************************************************************************
    'Eventi del Form
    '*****************************************************************************************************************************************
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
#If Not DEBUG Then
        ' The status window exists only outside DEBUG builds, so the Close and Dispose calls in
        ' Finally sit under the same condition.
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")  'avvio della barra progressiva e del messaggio esplicativo
#End If
        ' Set before the Try, so the connection string is in place before Open runs below.
        oDataConnection.ConnectionString = sConnectionStringDBServer
        Try
            sTabellaReLoad = "Personale"

            ' Both flags start False each time the form loads, whatever state a previous use left
            ' behind.
            bEffettuataModifica = False
            bFrm_Closing = False

            ' The CurrencyManager must come from the grid's own DataSource and DataMember so that
            ' cm.List indexes rows in the same order as dgr.Row.
            cm = Me.BindingContext.Item(dgr.DataSource, dgr.DataMember)

            'SELEZIONO LA RIGA
            oDataConnection.Open()
            ' iID = -1 means the caller wants a blank new record. Exit Try skips the row lookup,
            ' but the Finally block still closes the connection and the status window.
            If iID = -1 Then
                oDataView = oDataTable.DefaultView
                Me.Nuovo()
                Exit Try
            End If

            ' The view comes from the DataRowView at the grid's current row, so it is the same
            ' view the grid displays.
            oDataView = CType(cm.List(dgr.Row), DataRowView).DataView
            ' With rows present, the form opens in view mode on the grid's current row; otherwise
            ' it starts a new record.
            If oDataView.Count > 0 Then
                Me.VaiA(dgr.Row)
            Else
                Me.Nuovo()
            End If

        Catch ex As Exception
            ' Load errors are only shown in a message box, and the form stays open.
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
#If Not DEBUG Then
            oFrmStato.Close()
            oFrmStato.Dispose()
#End If
        End Try
    End Sub

    '*****************************************************************************************************************************************
    'Subroutines e Functions
    '*****************************************************************************************************************************************
    Private Sub AbilitaBtnToolBar()
        ' View mode enables New, Modify, Delete and the four navigation buttons. New and modify
        ' modes enable only Cancel and Save, so a record being edited cannot be left by navigating
        ' until it is saved or cancelled.
        Me.RibbonButton_HomeAzione_Nuovo.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeAzione_Modifica.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeAzione_Annulla.Enabled = (sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica)
        Me.RibbonButton_HomeAzione_Cancella.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeAzione_Registra.Enabled = (sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica)

        Me.RibbonButton_HomeSpostamento_Inizio.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeSpostamento_Fine.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeSpostamento_Indietro.Enabled = (sModalitaForm = jModalitaSchedaVisione)
        Me.RibbonButton_HomeSpostamento_Avanti.Enabled = (sModalitaForm = jModalitaSchedaVisione)

    End Sub

    ''' <summary>
    ''' Each input control is editable in new or modify mode and read-only in view mode, so this
    ''' must run after every change of sModalitaForm.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal i As Integer)
        Me.editTitolo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editNominativo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.nudAccount.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editIndirizzo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editCAP.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editCitta.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editProvincia.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editTelefono1.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editTelefono2.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editTelefono3.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editFax.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editCellulare1.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editEmail.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))

        Me.rbArea_Amministrativa.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbArea_Altro.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_Nessuno.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_AmmVo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_AmmVo_Protocollo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_Segretario.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_Altro.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.rbRuoloOD_Direttore.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))

        Me.editUsername.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editPassword.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.editPasswordDispositiva.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))

        Me.chkAutorizzazioneProtocollo_Nuovo.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.chkAutorizzazioneProtocollo_Modifica.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.chkAutorizzazioneProtocollo_Cancella.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))
        Me.chkAutorizzazioneProtocollo_Stampa.Enabled = ((sModalitaForm = jModalitaSchedaNuovo) Or (sModalitaForm = jModalitaSchedaModifica))

    End Sub

    ''' <summary>
    ''' Loads grid row i through the CurrencyManager into oDataRowView and into the controls. It
    ''' keeps the creator, creation date, ID and both stored password hashes in fields for
    ''' AggiornaCampi. Null text columns become empty strings and a null Account becomes 0.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        oDataRowView = CType(cm.List(i), DataRowView)
        ' Unlike the other columns, IDUsersCreate and ID are converted with no DBNull fallback.
        Me.iIDUsersCreate = CInt(oDataRowView.Item("IDUsersCreate"))
        If oDataRowView.Item("DataCreate") IsNot DBNull.Value Then
            Me.dDataCreate = CDate(oDataRowView.Item("DataCreate"))
        Else
            Me.dDataCreate = Now()
        End If
        Me.iID = CInt(oDataRowView.Item("ID"))
        Me.sPassword_Old = CStr(IIf(oDataRowView.Item("Password") Is DBNull.Value, "", oDataRowView.Item("Password")))
        Me.sPasswordDispositiva_Old = CStr(IIf(oDataRowView.Item("PasswordDispositiva") Is DBNull.Value, "", oDataRowView.Item("PasswordDispositiva")))

        Me.editTitolo.Text = CStr(IIf(oDataRowView.Item("Titolo") Is DBNull.Value, "", oDataRowView.Item("Titolo")))
        Me.editNominativo.Text = CStr(IIf(oDataRowView.Item("Nominativo") Is DBNull.Value, "", oDataRowView.Item("Nominativo")))
        ' The NumericUpDown needs a Decimal, hence CDec, with 0 standing in for a null Account.
        Me.nudAccount.Value = CDec(IIf(oDataRowView.Item("Account") Is DBNull.Value, 0, oDataRowView.Item("Account")))
        Me.editIndirizzo.Text = CStr(IIf(oDataRowView.Item("Indirizzo") Is DBNull.Value, "", oDataRowView.Item("Indirizzo")))
        Me.editCAP.Text = CStr(IIf(oDataRowView.Item("CAP") Is DBNull.Value, "", oDataRowView.Item("CAP")))
        Me.editCitta.Text = CStr(IIf(oDataRowView.Item("Citta") Is DBNull.Value, "", oDataRowView.Item("Citta")))
        Me.editProvincia.Text = CStr(IIf(oDataRowView.Item("Provincia") Is DBNull.Value, "", oDataRowView.Item("Provincia")))
        Me.editTelefono1.Text = CStr(IIf(oDataRowView.Item("Telefono1") Is DBNull.Value, "", oDataRowView.Item("Telefono1")))
        Me.editTelefono2.Text = CStr(IIf(oDataRowView.Item("Telefono2") Is DBNull.Value, "", oDataRowView.Item("Telefono2")))
        Me.editTelefono3.Text = CStr(IIf(oDataRowView.Item("Telefono3") Is DBNull.Value, "", oDataRowView.Item("Telefono3")))
        Me.editFax.Text = CStr(IIf(oDataRowView.Item("Fax") Is DBNull.Value, "", oDataRowView.Item("Fax")))
        Me.editEmail.Text = CStr(IIf(oDataRowView.Item("EMail") Is DBNull.Value, "", oDataRowView.Item("EMail")))
        Me.editCellulare1.Text = CStr(IIf(oDataRowView.Item("Cellulare1") Is DBNull.Value, "", oDataRowView.Item("Cellulare1")))

        ' Area is a flag field. Each area button is checked when all bits of its flag are set in
        ' the stored value, and a null column leaves it unchecked.
        Me.rbArea_Amministrativa.Checked = CBool(IIf(oDataRowView.Item("Area") Is DBNull.Value, False, (oDataRowView.Item("Area") And Personale_Area.AmmVa) = Personale_Area.AmmVa))
        Me.rbArea_Altro.Checked = CBool(IIf(oDataRowView.Item("Area") Is DBNull.Value, False, (oDataRowView.Item("Area") And Personale_Area.Tecnica) = Personale_Area.Tecnica))

        ' Nessuno is checked before the role flags are tested, so it is the selection that remains
        ' when no Ruolo flag matches.
        Me.rbRuoloOD_Nessuno.Checked = True
        Me.rbRuoloOD_AmmVo.Checked = CBool(IIf(oDataRowView.Item("Ruolo") Is DBNull.Value, False, (oDataRowView.Item("Ruolo") And Personale_RuoloOrganoDirettivo.AmmVo) = Personale_RuoloOrganoDirettivo.AmmVo))
        Me.rbRuoloOD_AmmVo_Protocollo.Checked = CBool(IIf(oDataRowView.Item("Ruolo") Is DBNull.Value, False, (oDataRowView.Item("Ruolo") And Personale_RuoloOrganoDirettivo.AmmVo_Cartella) = Personale_RuoloOrganoDirettivo.AmmVo_Cartella))
        Me.rbRuoloOD_Segretario.Checked = CBool(IIf(oDataRowView.Item("Ruolo") Is DBNull.Value, False, (oDataRowView.Item("Ruolo") And Personale_RuoloOrganoDirettivo.Segretario) = Personale_RuoloOrganoDirettivo.Segretario))
        Me.rbRuoloOD_Altro.Checked = CBool(IIf(oDataRowView.Item("Ruolo") Is DBNull.Value, False, (oDataRowView.Item("Ruolo") And Personale_RuoloOrganoDirettivo.Altro) = Personale_RuoloOrganoDirettivo.Altro))
        Me.rbRuoloOD_Direttore.Checked = CBool(IIf(oDataRowView.Item("Ruolo") Is DBNull.Value, False, (oDataRowView.Item("Ruolo") And Personale_RuoloOrganoDirettivo.Direttore) = Personale_RuoloOrganoDirettivo.Direttore))

        ' Each permission box reads one flag of Autorizzazione with the same And-mask test. When
        ' the flags are separate bits, a value built by Autorizzazione_BIT from Nuovo and Stampa
        ' checks exactly those two boxes.
        Me.chkAutorizzazioneProtocollo_Nuovo.Checked = CBool(IIf(oDataRowView.Item("Autorizzazione") Is DBNull.Value, False, (oDataRowView.Item("Autorizzazione") And Autorizzazione_Azione.Nuovo) = Autorizzazione_Azione.Nuovo))
        Me.chkAutorizzazioneProtocollo_Modifica.Checked = CBool(IIf(oDataRowView.Item("Autorizzazione") Is DBNull.Value, False, (oDataRowView.Item("Autorizzazione") And Autorizzazione_Azione.Modifica) = Autorizzazione_Azione.Modifica))
        Me.chkAutorizzazioneProtocollo_Cancella.Checked = CBool(IIf(oDataRowView.Item("Autorizzazione") Is DBNull.Value, False, (oDataRowView.Item("Autorizzazione") And Autorizzazione_Azione.Cancellazione) = Autorizzazione_Azione.Cancellazione))
        Me.chkAutorizzazioneProtocollo_Stampa.Checked = CBool(IIf(oDataRowView.Item("Autorizzazione") Is DBNull.Value, False, (oDataRowView.Item("Autorizzazione") And Autorizzazione_Azione.Stampa) = Autorizzazione_Azione.Stampa))

        Me.editUsername.Text = CStr(IIf(oDataRowView.Item("Username") Is DBNull.Value, "", oDataRowView.Item("Username")))
        ' The password box receives the stored Base64 hash, not a plain password. AggiornaCampi
        ' relies on this: unchanged text equals sPassword_Old and is not rehashed.
        Me.editPassword.Text = CStr(IIf(oDataRowView.Item("Password") Is DBNull.Value, "", oDataRowView.Item("Password")))
        ' Password_UC holds the time the password was last set. The label shows it after "ultimo
        ' aggiornamento" and stays empty when the column is null.
        If oDataRowView.Item("Password_UC") Is DBNull.Value Then
            Me.lblPassword_UC.Text = ""
        Else
            Me.lblPassword_UC.Text = "ultimo aggiornamento " & CStr(oDataRowView.Item("Password_UC"))
        End If
        Me.editPasswordDispositiva.Text = CStr(IIf(oDataRowView.Item("PasswordDispositiva") Is DBNull.Value, "", oDataRowView.Item("PasswordDispositiva")))
        If oDataRowView.Item("PasswordDispositiva_UC") Is DBNull.Value Then
            Me.lblPasswordDispositiva_UC.Text = ""
        Else
            Me.lblPasswordDispositiva_UC.Text = "ultimo aggiornamento " & CStr(oDataRowView.Item("PasswordDispositiva_UC"))
        End If

    End Sub

    ''' <summary>
    ''' Resets the form for a new record. The creator becomes the current user and the creation time
    ''' now. ID becomes 0. The old hashes become empty, so any password typed counts as new.
    ''' Defaults are title Dott., city Roma, CAP 00100, province RM and the administrative area.
    ''' </summary>
    Private Sub BlankCampi()
        Me.iIDUsersCreate = iUser_ID
        Me.dDataCreate = Now()
        Me.iID = 0
        Me.sPassword_Old = ""
        Me.sPasswordDispositiva_Old = ""

        Me.editTitolo.Text = "Dott."
        Me.editNominativo.Text = ""
        Me.nudAccount.Value = 0
        Me.editIndirizzo.Text = ""
        Me.editCAP.Text = "00100"
        Me.editCitta.Text = "Roma"
        Me.editProvincia.Text = "RM"
        Me.editTelefono1.Text = ""
        Me.editTelefono2.Text = ""
        Me.editTelefono3.Text = ""
        Me.editFax.Text = ""
        Me.editEmail.Text = ""
        Me.editCellulare1.Text = ""

        Me.rbArea_Amministrativa.Checked = True
        Me.rbArea_Altro.Checked = False

        Me.rbRuoloOD_Nessuno.Checked = True
        Me.rbRuoloOD_AmmVo.Checked = False
        Me.rbRuoloOD_AmmVo_Protocollo.Checked = False
        Me.rbRuoloOD_Segretario.Checked = False
        Me.rbRuoloOD_Direttore.Checked = False

        Me.chkAutorizzazioneProtocollo_Nuovo.Checked = False
        Me.chkAutorizzazioneProtocollo_Modifica.Checked = False
        Me.chkAutorizzazioneProtocollo_Cancella.Checked = False
        Me.chkAutorizzazioneProtocollo_Stampa.Checked = False

        Me.editUsername.Text = ""
        Me.editPassword.Text = ""
        Me.lblPassword_UC.Text = ""
        Me.editPasswordDispositiva.Text = ""
        Me.lblPasswordDispositiva_UC.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the controls into a row and returns it for Registra to send to the database. New mode
    ''' appends a row to oDataView with a freshly created salt. Other modes edit oDataRowView in
    ''' place and reuse its stored salt, or sUser_PasswordSalt when it has none.
    ''' </summary>
    Private Function AggiornaCampi(ByVal i As Integer) As DataRowView
        Dim oDataRowView_InProgress As DataRowView
        Dim oHashHelper As HashHelper
        Dim baDBSalt As Byte()

        oHashHelper = New HashHelper
        If Me.sModalitaForm = jModalitaSchedaNuovo Then
            ' One salt is created for the new record and used for both passwords, then stored
            ' Base64-encoded in PasswordSalt.
            baDBSalt = oHashHelper.CreateSaltValue()

            ' AddNew puts the row into the view at once; EndEdit below commits it before Registra
            ' passes it to Table_Insert.
            oDataRowView_InProgress = Me.oDataView.AddNew
            oDataRowView_InProgress.Item("Titolo") = Me.editTitolo.Text
            oDataRowView_InProgress.Item("Nominativo") = Me.editNominativo.Text
            oDataRowView_InProgress.Item("Account") = Me.nudAccount.Value
            oDataRowView_InProgress.Item("Area") = Me.Area_BIT
            oDataRowView_InProgress.Item("Ruolo") = Me.RuoloOD_BIT
            oDataRowView_InProgress.Item("Autorizzazione") = Me.Autorizzazione_BIT
            oDataRowView_InProgress.Item("Username") = Me.editUsername.Text
            ' A non-empty password is hashed with the salt, Base64-encoded and stamped with the
            ' current time. An empty one is stored as an empty string with a null timestamp.
            If Me.editPassword.Text <> "" Then
                oDataRowView_InProgress.Item("Password") = Convert.ToBase64String(oHashHelper.CreateDBPassword(Me.editPassword.Text, baDBSalt))
                oDataRowView_InProgress.Item("Password_UC") = Now()
            Else
                oDataRowView_InProgress.Item("Password") = ""
                oDataRowView_InProgress.Item("Password_UC") = DBNull.Value
            End If
            If Me.editPasswordDispositiva.Text <> "" Then
                ' The second password goes through the same rule, using the same salt.
                oDataRowView_InProgress.Item("PasswordDispositiva") = Convert.ToBase64String(oHashHelper.CreateDBPassword(Me.editPasswordDispositiva.Text, baDBSalt))
                oDataRowView_InProgress.Item("PasswordDispositiva_UC") = Now()
            Else
                oDataRowView_InProgress.Item("PasswordDispositiva") = ""
                oDataRowView_InProgress.Item("PasswordDispositiva_UC") = DBNull.Value
            End If
            oDataRowView_InProgress.Item("PasswordSalt") = Convert.ToBase64String(baDBSalt)
            oDataRowView_InProgress.Item("Indirizzo") = Me.editIndirizzo.Text
            oDataRowView_InProgress.Item("CAP") = Me.editCAP.Text
            oDataRowView_InProgress.Item("Citta") = Me.editCitta.Text
            oDataRowView_InProgress.Item("Provincia") = Me.editProvincia.Text
            oDataRowView_InProgress.Item("Telefono1") = Me.editTelefono1.Text
            oDataRowView_InProgress.Item("Telefono2") = Me.editTelefono2.Text
            oDataRowView_InProgress.Item("Telefono3") = Me.editTelefono3.Text
            oDataRowView_InProgress.Item("Fax") = Me.editFax.Text
            oDataRowView_InProgress.Item("EMail") = Me.editEmail.Text
            oDataRowView_InProgress.Item("Cellulare1") = Me.editCellulare1.Text

            ' Saving clears the lock fields. In new mode the creation time is the moment of
            ' saving, not the moment BlankCampi ran.
            oDataRowView_InProgress.Item("Lock_IDUsers") = 0
            oDataRowView_InProgress.Item("Lock_DateTime") = DBNull.Value
            oDataRowView_InProgress.Item("IDUsersCreate") = Me.iIDUsersCreate
            oDataRowView_InProgress.Item("DataCreate") = Now()
            oDataRowView_InProgress.Item("IDUsers") = iUser_ID
            oDataRowView_InProgress.Item("DataUM") = Now()
            oDataRowView_InProgress.EndEdit()

            AggiornaCampi = oDataRowView_InProgress
        Else
            'recupero del salt di riferimento
            If oDataRowView.Item("PasswordSalt") Is DBNull.Value OrElse oDataRowView.Item("PasswordSalt") = "" Then
                ' A row with no salt of its own falls back to sUser_PasswordSalt. The salt in use
                ' is written to PasswordSalt below, so from this save on the row carries its own
                ' salt.
                baDBSalt = Convert.FromBase64String(sUser_PasswordSalt)
            Else
                baDBSalt = Convert.FromBase64String(CStr(oDataRowView.Item("PasswordSalt")))
            End If

            ' BeginEdit and EndEdit bracket the changes, so the row's edited values are committed
            ' together before Table_Update runs.
            oDataRowView.BeginEdit()
            oDataRowView.Item("Titolo") = Me.editTitolo.Text
            oDataRowView.Item("Nominativo") = Me.editNominativo.Text
            oDataRowView.Item("Account") = Me.nudAccount.Value
            oDataRowView.Item("Area") = Me.Area_BIT
            oDataRowView.Item("Ruolo") = Me.RuoloOD_BIT
            oDataRowView.Item("Autorizzazione") = Me.Autorizzazione_BIT
            oDataRowView.Item("Username") = Me.editUsername.Text
            ' There are three cases for each password. An empty box clears the hash and timestamp.
            ' A box still equal to the stored hash keeps both as they are. Any other text is
            ' hashed with the row's salt and restamped with the current time.
            If Me.editPassword.Text = "" Then
                'devo blankare i campi 
                oDataRowView.Item("Password") = ""
                oDataRowView.Item("Password_UC") = DBNull.Value
            ElseIf Me.editPassword.Text <> Me.sPassword_Old Then
                'devo aggiornare la password e la data di aggiornamento
                oDataRowView.Item("Password") = Convert.ToBase64String(oHashHelper.CreateDBPassword(Me.editPassword.Text, baDBSalt))
                oDataRowView.Item("Password_UC") = Now()
            End If
            If Me.editPasswordDispositiva.Text = "" Then
                'devo blankare i campi 
                oDataRowView.Item("PasswordDispositiva") = ""
                oDataRowView.Item("PasswordDispositiva_UC") = DBNull.Value
            ElseIf Me.editPasswordDispositiva.Text <> Me.sPasswordDispositiva_Old Then
                'devo aggiornare la password e la data di aggiornamento
                oDataRowView.Item("PasswordDispositiva") = Convert.ToBase64String(oHashHelper.CreateDBPassword(Me.editPasswordDispositiva.Text, baDBSalt))
                oDataRowView.Item("PasswordDispositiva_UC") = Now()
            End If

            oDataRowView.Item("PasswordSalt") = Convert.ToBase64String(baDBSalt)
            oDataRowView.Item("Indirizzo") = Me.editIndirizzo.Text
            oDataRowView.Item("CAP") = Me.editCAP.Text
            oDataRowView.Item("Citta") = Me.editCitta.Text
            oDataRowView.Item("Provincia") = Me.editProvincia.Text
            oDataRowView.Item("Telefono1") = Me.editTelefono1.Text
            oDataRowView.Item("Telefono2") = Me.editTelefono2.Text
            oDataRowView.Item("Telefono3") = Me.editTelefono3.Text
            oDataRowView.Item("Fax") = Me.editFax.Text
            oDataRowView.Item("EMail") = Me.editEmail.Text
            oDataRowView.Item("Cellulare1") = Me.editCellulare1.Text

            oDataRowView.Item("Lock_IDUsers") = 0
            oDataRowView.Item("Lock_DateTime") = DBNull.Value
            ' In modify mode, the creator and creation date loaded by InizializzaCampi are written
            ' back, while IDUsers and DataUM record the current user and time.
            oDataRowView.Item("IDUsersCreate") = Me.iIDUsersCreate
            oDataRowView.Item("DataCreate") = Me.dDataCreate
            oDataRowView.Item("IDUsers") = iUser_ID
            oDataRowView.Item("DataUM") = Now()
            oDataRowView.EndEdit()

            AggiornaCampi = oDataRowView
        End If
    End Function

    ''' <summary>
    ''' Maps the area buttons to one flag value, or 0 when neither is checked. InizializzaCampi
    ''' reverses this with an And-mask.
    ''' </summary>
    Private Function Area_BIT() As Integer
        Area_BIT = 0
        If Me.rbArea_Amministrativa.Checked Then
            Area_BIT = Personale_Area.AmmVa
        ElseIf Me.rbArea_Altro.Checked Then
            Area_BIT = Personale_Area.Tecnica
        End If
    End Function

    ''' <summary>
    ''' Returns the flag of the first checked role button in this order, or 0 when Nessuno is the
    ''' selection.
    ''' </summary>
    Private Function RuoloOD_BIT() As Integer
        RuoloOD_BIT = 0
        If Me.rbRuoloOD_AmmVo.Checked Then
            RuoloOD_BIT = Personale_RuoloOrganoDirettivo.AmmVo
        ElseIf Me.rbRuoloOD_AmmVo_Protocollo.Checked Then
            RuoloOD_BIT = Personale_RuoloOrganoDirettivo.AmmVo_Cartella
        ElseIf Me.rbRuoloOD_Segretario.Checked Then
            RuoloOD_BIT = Personale_RuoloOrganoDirettivo.Segretario
        ElseIf Me.rbRuoloOD_Altro.Checked Then
            RuoloOD_BIT = Personale_RuoloOrganoDirettivo.Altro
        ElseIf Me.rbRuoloOD_Direttore.Checked Then
            RuoloOD_BIT = Personale_RuoloOrganoDirettivo.Direttore
        End If
    End Function

    ''' <summary>
    ''' Adds the flag of each checked permission box, so two boxes give the sum of their two flags
    ''' and no boxes give 0. With separate-bit flags this sum is the bitwise union that
    ''' iUser_Autorizzazione is tested against elsewhere.
    ''' </summary>
    Private Function Autorizzazione_BIT() As Integer
        Autorizzazione_BIT = 0
        If Me.chkAutorizzazioneProtocollo_Nuovo.Checked Then Autorizzazione_BIT += Autorizzazione_Azione.Nuovo
        If Me.chkAutorizzazioneProtocollo_Modifica.Checked Then Autorizzazione_BIT += Autorizzazione_Azione.Modifica
        If Me.chkAutorizzazioneProtocollo_Cancella.Checked Then Autorizzazione_BIT += Autorizzazione_Azione.Cancellazione
        If Me.chkAutorizzazioneProtocollo_Stampa.Checked Then Autorizzazione_BIT += Autorizzazione_Azione.Stampa
    End Function

    '*****************************************************************************************************************************************
    'Eventi Controlli Form
    '*****************************************************************************************************************************************
    Private Sub RibbonButton_HomeAzione_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Nuovo.Click
        Me.Nuovo()
    End Sub

    Private Sub RibbonButton_HomeAzione_Modifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Modifica.Click
        Me.Modifica()
    End Sub

    Private Sub RibbonButton_HomeAzione_Annulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Annulla.Click
        Me.Annulla()
    End Sub

    Private Sub RibbonButton_HomeAzione_Registra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Registra.Click
        ' Saving happens only when CtrlValiditaForm passes. Otherwise its message lists every
        ' error, and the form stays in its current mode.
        If Me.CtrlValiditaForm Then
            Me.Registra()
        End If
    End Sub

    Private Sub RibbonButton_HomeAzione_Cancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Cancella.Click
        Me.Cancella()
    End Sub

    Private Sub RibbonButton_HomeSpostamento_Inizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Inizio.Click
        Me.Inizio()
    End Sub

    Private Sub RibbonButton_HomeSpostamento_Fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Fine.Click
        Me.Ultimo()
    End Sub

    Private Sub RibbonButton_HomeSpostamento_Indietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Indietro.Click
        Me.Indietro()
    End Sub

    Private Sub RibbonButton_HomeSpostamento_Avanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Avanti.Click
        Me.Avanti()
    End Sub

    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Anteprima.Click
        Me.Stampa(bToPrint:=False)
    End Sub

    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Stampa.Click
        Me.Stampa(bToPrint:=True)
    End Sub

    Private Sub RibbonButton_HomeDocumento_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Me.Close()
    End Sub

    '*****************************************************************************************************************************************
    'Funzioni Controlli Toolbar
    '*****************************************************************************************************************************************
    Private Sub Annulla()
        ' Cancel releases the row lock for iID and shows the current grid row again in view mode.
        ' With no rows left there is nothing to return to, so a new record is started instead.
        If oDataView.Count > 0 Then
            spUnLockRow(SQLDef_spUnLockRow(oDataConnection,
                                           Me.sTabellaReLoad),
                        Me.iID)
            Me.Visione()
        Else
            Me.Nuovo()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the record on screen once the user's Cancellazione permission is confirmed and the
    ''' user answers Yes. Each query in dtComuni.aSQLPersonaleDelete has its ? replaced by the ID
    ''' and is run through CodiceUtilizzato. The first query reporting a use stops the loop and
    ''' blocks the delete with a message.
    ''' </summary>
    Private Sub Cancella()
        If (iUser_Autorizzazione And Autorizzazione_Azione.Cancellazione) = Autorizzazione_Azione.Cancellazione Then
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler Cancellare la scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If result = DialogResult.Yes Then
                If oDataTable.Rows.Count > 0 Then
                    Dim bAssociatoATabNoCancellabile As Boolean = False
                    Dim aSQLPersonaleDelete As ArrayList = dtComuni.aSQLPersonaleDelete
                    For i As Integer = 0 To aSQLPersonaleDelete.Count - 1
                        Dim sSQLValue As String = CStr(aSQLPersonaleDelete(i))
                        sSQLValue = sSQLValue.Replace("?", CStr(Me.iID))
                        If (CodiceUtilizzato(oDataConnection,
                                             sSQLValue)) Then
                            bAssociatoATabNoCancellabile = True
                            Exit For
                        End If
                    Next

                    Try
                        If bAssociatoATabNoCancellabile = False Then
                            ' The row is deleted from the view first, then Table_Delete removes it
                            ' from the database by ID. Afterwards the form shows the first
                            ' remaining row, or closes when none remain.
                            oDataRowView.Delete()
                            Table_Delete(oDataConnection,
                                         oDataAdapter,
                                         Me.iID)
                            bEffettuataModifica = True
                            If oDataView.Count > 0 Then
                                Me.Inizio()
                            Else
                                Me.Close()
                            End If
                        Else
                            MessageBox.Show("Personale con riferimento in altre tabelle. Cancellazione negata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts a new record if the user holds the Nuovo permission. It blanks the controls, switches
    ''' to new mode, enables the editors and buttons, and refreshes the position box. Any exception
    ''' is shown in a message box, not raised.
    ''' </summary>
    Private Sub Nuovo()
        Try
            If (iUser_Autorizzazione And Autorizzazione_Azione.Nuovo) = Autorizzazione_Azione.Nuovo Then
                Me.BlankCampi()
                Me.sModalitaForm = jModalitaSchedaNuovo
                Me.AbilitaBtnToolBar()
                Me.AbilitaControlli(-1)
                Me.AggiornaPosizione()
                Me.editTitolo.Focus()
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Entering modify mode needs the Modifica permission and a database lock on the row for
    ''' iUser_ID. When the lock is refused, spWhoLockRow names the holder in the message, and the
    ''' form stays in view mode.
    ''' </summary>
    Private Sub Modifica()
        If (iUser_Autorizzazione And Autorizzazione_Azione.Modifica) = Autorizzazione_Azione.Modifica Then
            'Se riesco a bloccare il record procedo con la modifica
            If spLockRow(SQLDef_spLockRow(oDataConnection,
                                             Me.sTabellaReLoad),
                            Me.iID,
                            iUser_ID) Then
                'Procedo con la modifica,
                'dato che sono in modifica ricarico il dato aggiornato in memoria e mi predispongo alla modifica
                If spDataRowView_ReLoad(oDataConnection,
                                        Me.sTabellaReLoad,
                                        Me.iID,
                                        oDataRowView) Then


                    ' The mode changes only after spDataRowView_ReLoad succeeds. InizializzaCampi
                    ' then reads the grid row again, so editing starts from the values just
                    ' loaded.
                    Me.sModalitaForm = jModalitaSchedaModifica
                    Me.AbilitaBtnToolBar()
                    Me.AbilitaControlli(Me.dgr.Row)
                    Me.InizializzaCampi(Me.dgr.Row)
                    Me.editTitolo.Focus()
                Else
                    'Messaggio di errore bloccante sulla lettura del dato
                    MessageBox.Show("Errore nel caricamento dei dati", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'Il record è bloccato e non è possibile in questo momento effettuarne la modifica
                Dim sWhoLockRow As String = spWhoLockRow(SQLDef_spWhoLockRow(Me.oDataConnection,
                                                                              Me.sTabellaReLoad),
                                                          Me.iID)
                MessageBox.Show("La scheda è bloccata da " & sWhoLockRow, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shows the grid's current row read-only with navigation enabled. Inizio, Indietro, Avanti,
    ''' Ultimo, VaiA and Annulla all end here.
    ''' </summary>
    Private Sub Visione()
        Me.sModalitaForm = jModalitaSchedaVisione
        Me.AbilitaBtnToolBar()
        Me.AbilitaControlli(Me.dgr.Row)
        Me.InizializzaCampi(Me.dgr.Row)
        Me.AggiornaPosizione()
    End Sub

    ''' <summary>
    ''' Saves the form. AggiornaCampi builds the row; a new row is inserted and given its database
    ''' ID, an existing row is updated, and the lock for the ID is released. After the connection
    ''' closes, the grid is moved to the saved ID.
    ''' </summary>
    Private Sub Registra()
        'Registrazione
        Dim oDataRow_InProgress As DataRowView
        Dim iRowTMP As Integer
        Dim sModalitaFormTMP As String

        oDataConnection.Open()
        sModalitaFormTMP = Me.sModalitaForm
        Try
            ' Set before any write, so it is already True if an exception follows.
            bEffettuataModifica = True  'mi segno l'avvenuta modifica della tabella
            iRowTMP = Me.dgr.Row
            oDataRow_InProgress = Me.AggiornaCampi(Me.dgr.Row)

            If Me.sModalitaForm = jModalitaSchedaNuovo Then
                'Inserimento Nuovo Valore
                Table_Insert(oDataConnection, oDataAdapter, oDataRow_InProgress)
                'recupero ultima posizione
                dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", oDataConnection)
                ' SELECT @@IDENTITY runs on the same open connection right after the insert and
                ' returns the identity value it generated. The ID is copied into the in-memory row
                ' so CercaID can find the row in the grid.
                Me.iID = CInt(dcmdCommand.ExecuteScalar)

                oDataRow_InProgress.Item("ID") = Me.iID
            Else
                'Aggiornamento Valore
                CercaID(Me.iID)
                ' Table_Update receives the row that AggiornaCampi edited in place.
                Table_Update(oDataConnection, oDataAdapter, oDataRow_InProgress)
            End If
            ' Runs for inserts and updates alike, clearing any lock on the saved ID.
            spUnLockRow(SQLDef_spUnLockRow(oDataConnection,
                                           Me.sTabellaReLoad),
                        Me.iID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
        End Try

        ' The grid is repositioned only after the connection is closed. CercaID falls back to row
        ' 0 when the ID is not in the grid.
        If Me.oDataView.Count > 0 Then
            'vado sulla posizione
            CercaID(Me.iID)
        Else
            Me.Nuovo()
        End If
    End Sub

    ''' <summary>
    ''' Moves the grid to row 0, keeps the selection to that single row, and shows it.
    ''' </summary>
    Private Sub Inizio()
        If Not (Me.dgr Is Nothing) Then
            Try
                Me.dgr.SelectedRows.Clear()
                Me.dgr.Row = 0
                Me.dgr.SelectedRows.Add(Me.dgr.Row)

                Me.Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Indietro()
        If Not (Me.dgr Is Nothing) Then
            ' Does nothing when already on the first row.
            If Me.dgr.Row > 0 Then
                Try
                    Me.dgr.SelectedRows.Clear()
                    Me.dgr.Row -= 1
                    Me.dgr.SelectedRows.Add(Me.dgr.Row)

                    Me.Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub Avanti()
        If Not (Me.dgr Is Nothing) Then
            ' Does nothing on the last row. With 5 rows the limit is 5 - 1 = 4, so row 4 does not
            ' move.
            If Me.dgr.Row < (Me.oDataView.Count - 1) Then
                Try
                    Me.dgr.SelectedRows.Clear()
                    Me.dgr.Row += 1
                    Me.dgr.SelectedRows.Add(Me.dgr.Row)

                    Me.Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub Ultimo()
        If Not (Me.dgr Is Nothing) Then
            Try
                Me.dgr.SelectedRows.Clear()
                ' Count - 1 is the last index of the view, which is the row the grid is moved to.
                Me.dgr.Row = Me.oDataView.Count - 1
                Me.dgr.SelectedRows.Add(Me.dgr.Row)

                Me.Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Positions the grid on row i, keeps the selection to that single row and shows it. Errors
    ''' from the grid are shown in a message box.
    ''' </summary>
    Private Sub VaiA(ByVal i As Integer)
        If Not (Me.dgr Is Nothing) Then
            Try
                Me.dgr.SelectedRows.Clear()
                Me.dgr.Row = i
                Me.dgr.SelectedRows.Add(Me.dgr.Row)

                Me.Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Scans the first split of the grid for the row whose ID column equals iID, then shows it
    ''' through VaiA. The parameter hides the field of the same name.
    ''' </summary>
    Private Sub CercaID(ByVal iID As Integer)
        'cerca la riga relativa all'ID inserito e ci posiziona la grid e di conseguenza il tab
        Try
            Dim i As Integer
            i = 0
            While i < Me.dgr.Splits.Item(0).Rows.Count
                If Me.dgr.Item(i, "ID") = iID Then
                    Exit While
                End If
                i += 1
            End While

            ' When nothing matches, the loop leaves i equal to the row count. For example, with 3
            ' rows i ends at 3 and is reset to 0, so the first row is shown.
            If i >= Me.dgr.Splits.Item(0).Rows.Count Then
                i = 0
            End If
            Me.VaiA(i)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons call here: the preview button passes bToPrint = False and the print
    ''' button passes True.
    ''' </summary>
    Private Sub Stampa(ByVal bToPrint As Boolean)

    End Sub

    ''' <summary>
    ''' Shows the 1-based position and the row total, so grid row 0 of 12 rows reads "1 di 12". With
    ''' no rows or no grid it shows "nessuno".
    ''' </summary>
    Private Sub AggiornaPosizione()
        If Not (Me.dgr Is Nothing) Then
            If Me.oDataView.Count > 0 Then
                'se il set di record ha almeno una posizione
                Me.RibbonEditBox_HomeSpostamento_Posizione.Text = CStr(Me.dgr.Row + 1)
                Me.RibbonEditBox_HomeSpostamento_Posizione.Text = Me.RibbonEditBox_HomeSpostamento_Posizione.Text & " di " & CStr(Me.dgr.Splits.Item(0).Rows.Count)
            Else
                'se il set di record non ha record
                Me.RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
            End If
        Else
            'non è predisposta la dgr
            Me.RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
        End If
    End Sub

    '*****************************************************************************************************************************************
    'Funzioni Controlli Form
    '*****************************************************************************************************************************************
    Private Function CtrlValiditaForm() As Boolean
        Dim sMsg As String
        Dim oDBCommand As OleDb.OleDbCommand

        ' Every check runs, and each failure adds a line to one message that is shown once at the
        ' end. The result is False if any check failed.
        CtrlValiditaForm = True
        sMsg = "Errori riscontrati nella scheda:" & vbCrLf & vbCrLf

        If Me.editTitolo.Text = "" Then
            sMsg = sMsg & "- Il Titolo è un campo necessario;" & vbCrLf
            CtrlValiditaForm = False
        End If

        If Me.editNominativo.Text = "" Then
            sMsg = sMsg & "- Il Nominativo è un campo necessario;" & vbCrLf
            CtrlValiditaForm = False
        End If

        ' The username must not be empty and must not equal sUserNameSuperAdmin or sUserNameAdmin.
        ' It must also not already be in use, as spSelect_PersonaleUserName reports when given the
        ' name and the current iID.
        If Me.editUsername.Text = "" Then
            sMsg = sMsg & "- Lo Username è un campo necessario;" & vbCrLf
            CtrlValiditaForm = False
        ElseIf Me.editUsername.Text = sUserNameSuperAdmin OrElse Me.editUsername.Text = sUserNameAdmin Then
            sMsg = sMsg & "- Username già utilizzato;" & vbCrLf
            CtrlValiditaForm = False
        Else
            ' The database lookup runs only after the simpler username checks pass. The connection
            ' is opened for this lookup alone and closed in Finally.
            Me.oDataConnection.Open()
            Try
                oDBCommand = SQLDef_spSelect_PersonaleUserName(oDataConnection)
                If spSelect_PersonaleUserName(oDBCommand, Me.editUsername.Text, Me.iID) Then
                    sMsg = sMsg & "- Username già utilizzato;" & vbCrLf
                    CtrlValiditaForm = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.oDataConnection.Close()
            End Try
        End If

        ' The collected message is shown only when a check failed, so a valid form saves without a
        ' dialog.
        If CtrlValiditaForm = False Then
            MessageBox.Show(sMsg, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' When a close starts in new or modify mode, the user is offered a save. All locks this user
    ''' holds on Personale are then released, unless the close was cancelled.
    ''' </summary>
    Private Sub Frm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.sModalitaForm <> jModalitaSchedaVisione Then
            'vuol dire che non ho fatto il salvataggio e gli comunico che devo salvare
            Dim result As DialogResult = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' No closes the form and drops the unsaved data. Yes with data that fails validation
            ' cancels the close, so the data can be corrected.
            If result = DialogResult.Yes Then
                'Tenta la registrazione
                If Me.CtrlValiditaForm Then
                    Me.Registra()
                Else
                    ' Cancelling the close keeps the form and its unsaved values open. Exit Sub
                    ' skips the unlock below, so the lock taken by Modifica is kept.
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Reached whenever the close is not cancelled above, including when the user chose not to
        ' save, so no lock from this user stays on Personale after the form closes.
        spUnLockRow_All(SQLDef_spUnLockRow_All(oDataConnection,
                                       Me.sTabellaReLoad),
                        iUser_ID)

    End Sub
End Class
