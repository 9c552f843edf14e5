' Maps a network drive for the client and unmaps it by writing a one-line NET USE batch file,
' running it, waiting up to five seconds and deleting it. Client_Connect acts only when the server
' path is not reachable and the local client database exists. It then reads the drive, server,
' user and password through ClientConfig_DetValore on one open connection, stores them in shared
' globals, and checks that the mapped drive exists. Client_Disconnect reads the same
' sNet_Periferica global, so it does work only after a connect has set it. ClientConfig_DetValore
' reads one configuration field and leaves the connection in the state it found it.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Diagnostics

Module ModClient

    ''' <summary>
    ''' Appends one command line, because the second StreamWriter argument is True, so a file left
    ''' from an earlier run would gain a second line; callers delete the file after running it. With
    ''' sPeriferica "X:", user "u" and password "p" the line reads "NET USE X: &lt;server&gt;
    ''' /user:u p".
    ''' </summary>
    Public Sub NetUse_CreateFileConnect(ByVal sFile As String, ByVal sPeriferica As String, ByVal sServer As String, ByVal sUserName As String, ByVal sPassword As String)
        Dim fFile As StreamWriter
        Dim sLine As String

        fFile = New StreamWriter(sFile, True)
        sLine = "NET USE " & sPeriferica & " " & sServer & " /user:" & sUserName & " " & sPassword
        fFile.WriteLine(sLine)
        fFile.Close()

    End Sub

    ''' <summary>
    ''' Appends the unmap command; /yes answers the confirmation prompt so the batch does not stop
    ''' to wait for input.
    ''' </summary>
    Public Sub NetUse_CreateFileDisconnect(ByVal sFile As String, ByVal sPeriferica As String)
        Dim fFile As StreamWriter
        Dim sLine As String

        fFile = New StreamWriter(sFile, True)
        sLine = "NET USE " & sPeriferica & " /delete /yes"
        fFile.WriteLine(sLine)
        fFile.Close()

    End Sub

    Public Sub DeleteFile(ByVal sFile As String)

        ' Checking first makes a missing file a no-op instead of an error.
        If File.Exists(sFile) Then File.Delete(sFile)

    End Sub

    Public Function Client_Connect() As Boolean
        'Controllo se si tratta di client o server
        Dim bConnectClientOK As Boolean = True
        ' Created up front so the Finally can dispose P even when Process.Start throws before P is
        ' reassigned.
        Dim P As Process = New Process()


        ' When the server folder is already reachable nothing is mapped and the result stays True;
        ' the same holds when the client database is missing.
        If Not Directory.Exists(sDriveServer & sPathServer) Then

            'Verifico che esiste il DB
            If File.Exists(sDriveLocale & sPathLocale & "\Database\DBClient.mdb") Then
                Dim cnClient As System.Data.OleDb.OleDbConnection
                cnClient = New System.Data.OleDb.OleDbConnection()
                cnClient.ConnectionString = sConnectionStringDBClient
                ' Opened outside the Try, so a failure here goes to the caller rather than to the
                ' message box below.
                cnClient.Open()
                'Mi connetto al server
                Try
                    ' The connection is already open, so ClientConfig_DetValore leaves it open for
                    ' the next reads; the values land in globals that Client_Disconnect reads
                    ' later.
                    sNet_Server = ClientConfig_DetValore(cnClient, "NET_Server")
                    sNet_Periferica = ClientConfig_DetValore(cnClient, "NET_Periferica")
                    sNet_UserName = ClientConfig_DetValore(cnClient, "NET_UserName")
                    sNet_Password = ClientConfig_DetValore(cnClient, "NET_Password")
                    NetUse_CreateFileConnect(sDriveLocale & sPathLocale & "\Database\Connect.bat", sNet_Periferica, sNet_Server, sNet_UserName, sNet_Password)

                    P = System.Diagnostics.Process.Start(sDriveLocale & sPathLocale & "\Database\Connect.bat")

                    ' Waits at most 5000 ms; if the batch is still running the code carries on and
                    ' the drive check below decides the result.
                    P.WaitForExit(5000)
                    ' Deleted right after running so the file holding the password stays on disk
                    ' only briefly; the Finally deletes it again for the exception path.
                    Call DeleteFile(sDriveLocale & sPathLocale & "\Database\Connect.bat")

                    'Se non riesce ad accedere al server ritorno un valore false per evitare l'apertura delle varie form 
                    If Not Directory.Exists(sNet_Periferica) Then
                        ' If the mapped drive does not exist as a folder the mapping is taken as
                        ' failed, and False tells the caller not to open its forms.
                        System.Windows.Forms.MessageBox.Show("Impossibile accedere al server. L'utente potrebbe non disporre dell'autorizzazione necessaria per l'utilizzo della risorsa di rete. Per le autorizzazioni di accesso, contattare l'amministratore del server." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "Impossibile trovare il percorso di rete.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        bConnectClientOK = False
                    End If
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Impossibile accedere al server. L'utente potrebbe non disporre dell'autorizzazione necessaria per l'utilizzo della risorsa di rete. Per le autorizzazioni di accesso, contattare l'amministratore del server." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "Impossibile trovare il percorso di rete.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    bConnectClientOK = False
                Finally
                    Call DeleteFile(sDriveLocale & sPathLocale & "\Database\Connect.bat")
                    P.Dispose()
                    cnClient.Close()
                End Try

            End If


        End If

        Return bConnectClientOK

    End Function

    Public Sub Client_Disconnect()
        Dim P As Process = New Process()

        ' With sNet_Periferica empty or never set, Directory.Exists is False and nothing runs;
        ' there is no Try, so errors reach the caller.
        If Directory.Exists(sNet_Periferica) Then
            NetUse_CreateFileDisconnect(sDriveLocale & sPathLocale & "\Database\Disconnect.bat", sNet_Periferica)

            P = System.Diagnostics.Process.Start(sDriveLocale & sPathLocale & "\Database\Disconnect.bat")

            P.WaitForExit(5000)
            Call DeleteFile(sDriveLocale & sPathLocale & "\Database\Disconnect.bat")
            P.Dispose()

        End If


    End Sub

    ''' <summary>
    ''' Returns "" when the field is DBNull or when reading fails, and Nothing when the field does
    ''' not exist.
    ''' </summary>
    Public Function ClientConfig_DetValore(ByVal dcDBConfig As System.Data.OleDb.OleDbConnection, ByVal sCampo As String) As Object
        Dim com As System.Data.OleDb.OleDbCommand
        Dim oValore As Object = ""
        Dim nState As Integer

        'Recupero il valore relativa al [sCampo].
        If dcDBConfig Is Nothing Then
            ' A Nothing argument gets a fresh connection to the configuration database; the
            ' parameter is ByVal, so the caller's variable stays Nothing.
            dcDBConfig = New System.Data.OleDb.OleDbConnection()
            dcDBConfig.ConnectionString = ModVarGlobali.sConnectionStringDBConfig
        End If
        ' The starting state is kept so the Finally closes the connection only if this function
        ' opened it.
        nState = dcDBConfig.State
        If nState = ConnectionState.Closed Then dcDBConfig.Open()

        Try
            com = ModSQL_DDL.SQLDef_spSelect_ConfigCampo(dcDBConfig, sCampo)
            oValore = ModSQL_DML.spSelect_ConfigCampo(com)

            'Se il campo non esiste ritorno un valore nullo
            If oValore Is Nothing Then
                System.Windows.Forms.MessageBox.Show("Il campo " & sCampo & " non esiste.")
                ' Exit Try skips the DBNull check and goes to the Finally, so Nothing is returned.
                Exit Try
            End If

            If oValore Is System.DBNull.Value Then
                oValore = ""
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Impossibile accedere alla variabile di configurazione [" & sCampo & "]", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Finally
            'Solo se non era aperta prima la chiudo dopo la lettura
            If nState = ConnectionState.Closed Then dcDBConfig.Close()
        End Try

        Return oValore

    End Function

End Module
