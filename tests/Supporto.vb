Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Test support: a fresh archive for each test, made from the program's own schema files, in the
''' folders the program's settings name (the test output folder is the working folder).
''' </summary>
Public Module Ambiente

    Public Sub PreparaArchivio()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' Under Mono the runner's test domain does not read the test's .config, so the folders of
        ' src/app.config are set as ModVarGlobali sets them from the settings.
        sDriveServer = "." : sPathServer = "\data\Server" : sDriveLocale = "." : sPathLocale = "\data\Locale"
        sConnectionStringDBServer = sDBProvider & sDriveServer & sPathServer & "\" & sDBName & ".mdb; " & sDBPassword
        sConnectionStringDBClient = sDBProvider & sDriveLocale & sPathLocale & "\Database\DBClient.mdb; " & sDBPassword_Config
        sConnectionStringDBConfig = sDBProvider & sDriveServer & sPathServer & "\DBConfig.mdb; " & sDBPassword_Config
        Directory.CreateDirectory("data/Locale/Log")
        CreaDB("data/Server", "DBArchCartelle")
        CreaDB("data/Server", "DBConfig")
        CreaDB("data/Locale/Database", "DBClient")
    End Sub

    Private Sub CreaDB(ByVal sCartella As String, ByVal sNome As String)
        Directory.CreateDirectory(sCartella)
        Dim sFile As String = Path.Combine(sCartella, sNome & ".mdb")
        If File.Exists(sFile) Then File.Delete(sFile)
        Using dc As New SqliteConnection("Data Source=" & sFile)
            dc.Open()
            Using cmd As SqliteCommand = dc.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine("Database", sNome & ".sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Runs SQL on the archive directly, to set up or check rows.</summary>
    Public Function Esegui(ByVal sSQL As String, ByVal ParamArray aValori() As Object) As Object
        Using dc As New SqliteConnection("Data Source=data/Server/DBArchCartelle.mdb")
            dc.Open()
            Using cmd As SqliteCommand = dc.CreateCommand()
                cmd.CommandText = sSQL
                For Each v As Object In aValori
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A connection to the archive, of the program's own OleDb type (the tests name it through the
    ''' program's adapters, as System.Data has a type of the same name).
    ''' </summary>
    Public Function Connessione() As Object
        Dim oDB As New DBDataSource
        oDB.dcDBArchCartelle.ConnectionString = sConnectionStringDBServer
        Return oDB.dcDBArchCartelle
    End Function

    ''' <summary>Adds a user to Personale with its password hashed as the program hashes it, and no password dispositiva.</summary>
    Public Function CreaUtente(ByVal sUsername As String, ByVal sPassword As String, ByVal iRuolo As Integer, ByVal iAutorizzazione As Integer) As Integer
        Dim oHash As New HashHelper
        Dim aSalt() As Byte = oHash.CreateSaltValue()
        Dim sHash As String = Convert.ToBase64String(oHash.CreateDBPassword(sPassword, aSalt))
        Esegui("INSERT INTO Personale (Account, Titolo, Nominativo, Area, Ruolo, Autorizzazione, Username, Password, Password_UC, PasswordDispositiva, PasswordDispositiva_UC, PasswordSalt) " &
               "VALUES (0, 'Dott.', ?, 1, ?, ?, ?, ?, '2026-01-01 00:00:00', '', NULL, ?)",
               "Utente " & sUsername, iRuolo, iAutorizzazione, sUsername, sHash, Convert.ToBase64String(aSalt))
        Return CInt(Esegui("SELECT ID FROM Personale WHERE Username = ?", sUsername))
    End Function

    ''' <summary>Logs a user in as FrmLogin does, without its dialogs.</summary>
    Public Sub Accedi(ByVal sUsername As String)
        Dim oUser As New Users With {.dc = Connessione()}
        My.User.CurrentPrincipal = oUser.GetLogin(sUsername)
    End Sub

    ''' <summary>Opens the main window, as a successful login does, for the user logged in.</summary>
    Public Function ApriPrincipale() As MDIPrincipale
        lDataTableComuniCaricati = False
        Dim oFrm As New MDIPrincipale
        oFrm.Show()
        Return oFrm
    End Function

    ''' <summary>
    ''' The user's click on a grid cell (in the current column by default); a changed row is committed.
    ''' A disabled grid, like any disabled window, takes no click.
    ''' </summary>
    Public Sub Clic(ByVal g As DataGridView, ByVal iRiga As Integer, Optional ByVal sColonna As String = Nothing)
        If Not g.Enabled Then Return
        Dim iColonna As Integer = If(sColonna Is Nothing, g.CurrentCell.ColumnIndex, g.Columns(sColonna).Index)
        g.CurrentCell = g.Rows(iRiga).Cells(iColonna)
    End Sub

    ''' <summary>The user types into a grid cell; on a coded column the user picks the description.</summary>
    Public Sub Scrivi(ByVal g As DataGridView, ByVal iRiga As Integer, ByVal sColonna As String, ByVal sTesto As String)
        Clic(g, iRiga, sColonna)
        g.BeginEdit(True)
        Dim cb As ComboBox = TryCast(g.EditingControl, ComboBox)
        If cb IsNot Nothing Then cb.SelectedIndex = cb.FindStringExact(sTesto) Else g.EditingControl.Text = sTesto
        g.EndEdit()
    End Sub

    ''' <summary>
    ''' The user presses a key on the control that has the focus (a grid keeps it while a cell is
    ''' edited): Mono's message loop pre-processes the key, then the control's window gets it.
    ''' </summary>
    Public Sub Premi(ByVal oControl As Control, ByVal eTasto As Keys)
        Dim m As Message = Message.Create(oControl.Handle, &H100, New IntPtr(eTasto), IntPtr.Zero)
        If oControl.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed Then Return
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oControl, New Object() {m})
    End Sub

    ''' <summary>The user types into the filter bar box under a grid column.</summary>
    Public Sub Filtra(ByVal g As DataGridView, ByVal sCaption As String, ByVal sTesto As String)
        For Each c As Control In g.Controls
            If TypeOf c Is TextBox AndAlso c.Tag IsNot Nothing AndAlso CStr(c.Tag.Caption) = sCaption Then c.Text = sTesto
        Next
    End Sub

    ''' <summary>The user's double-click on a control (on a grid: on its current row).</summary>
    Public Sub DoppioClic(ByVal oControl As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oControl, New Object() {EventArgs.Empty})
    End Sub

End Module

''' <summary>A test on a fresh archive, whose windows are answered by oFinestre.</summary>
Public MustInherit Class ProvaArchivio
    Implements IDisposable

    Protected ReadOnly oFinestre As New Finestre

    Protected Sub New()
        PreparaArchivio()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        oFinestre.Dispose()
    End Sub

End Class

''' <summary>
''' A test that starts from the main window of a logged-in user with every right (rossi); the
''' rows a test needs before the window loads its code tables are written by oDati.
''' </summary>
Public MustInherit Class ProvaDalPrincipale
    Inherits ProvaArchivio

    Protected ReadOnly oPrincipale As MDIPrincipale
    Protected ReadOnly iIDUtente As Integer

    Protected Sub New()
        Me.New(Nothing)
    End Sub

    Protected Sub New(ByVal oDati As Action)
        iIDUtente = CreaUtente("rossi", "segreta", 1, 15)
        Accedi("rossi")
        If oDati IsNot Nothing Then oDati()
        oPrincipale = ApriPrincipale()
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        oPrincipale.Close()
    End Sub

End Class

''' <summary>
''' Answers the modal windows a job opens. A WinForms timer looks for each modal form newly shown:
''' a message box is recorded and answered with Risposta; any other form goes to the action the test
''' gave for its type, or is closed.
''' </summary>
Public Class Finestre
    Implements IDisposable

    Public ReadOnly Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.Yes
    Private ReadOnly oAzioni As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly oVisti As New HashSet(Of Form)
    Private WithEvents oTimer As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub Quando(Of T As Form)(ByVal azione As Action(Of T))
        oAzioni(GetType(T).Name) = Sub(f) azione(DirectCast(f, T))
    End Sub

    ''' <summary>The user picks a file in the open-file dialog (Mono's dialog form): types its name, then Open.</summary>
    Public Sub ScegliFile(ByVal sFile As String)
        oAzioni("DialogForm") = Sub(f)
                                    Dim oControlli As New List(Of Control) From {f}
                                    For i As Integer = 0 To Integer.MaxValue
                                        If i >= oControlli.Count Then Exit For
                                        oControlli.AddRange(oControlli(i).Controls.Cast(Of Control))
                                    Next
                                    oControlli.First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                                    CType(oControlli.First(Function(c) TypeOf c Is Button AndAlso c.Text.Replace("&", "") = "Open"), Button).PerformClick()
                                End Sub
    End Sub

    Private Sub oTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oTimer.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            Dim fTesto As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' A window is handled once it is shown, after its Load (Mono's Form.shown_raised).
            Dim bMostrata As Boolean = fTesto IsNot Nothing OrElse CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
            If Not f.Modal OrElse Not f.Visible OrElse Not bMostrata OrElse Not oVisti.Add(f) Then Continue For
            If fTesto IsNot Nothing Then
                Messaggi.Add(CStr(fTesto.GetValue(f)))
                Dim bSiNo As Boolean = f.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f).ToString().Contains("Yes")
                Dim bSi As Boolean = (Risposta = DialogResult.Yes Or Risposta = DialogResult.OK)
                f.DialogResult = If(bSiNo, If(bSi, DialogResult.Yes, DialogResult.No), If(bSi, DialogResult.OK, DialogResult.Cancel))
            Else
                Dim oForm As Form = f
                Dim oAzione As Action(Of Form) = Nothing
                If Not oAzioni.TryGetValue(f.GetType().Name, oAzione) Then
                    Messaggi.Add("<" & f.GetType().Name & ">")
                    oAzione = Sub(x) x.Close()
                End If
                ' An action that fails is recorded and its window closed, so the test goes on to fail.
                ' Without the flow of the timer's context, what the action sets (the user's principal)
                ' stays set, as after a real click.
                Using Threading.ExecutionContext.SuppressFlow()
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Try
                                                            oAzione(oForm)
                                                        Catch ex As Exception
                                                            Messaggi.Add(ex.ToString())
                                                            oForm.Close()
                                                        End Try
                                                    End Sub))
                End Using
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oTimer.Dispose()
        ' Takes up what a job leaves queued, such as the quit message of Application.Exit.
        Application.DoEvents()
    End Sub

End Class
