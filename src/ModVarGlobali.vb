''' <summary>
''' Holds constants, settings-derived paths and shared mutable state that the rest of the program
''' reads and writes, such as the signed-in user's identity and rights and the cached municipalities
''' table. Connection strings for the Jet OLE DB databases are built once, when the module is first
''' initialized, by joining the provider prefix, a drive and path from My.Settings, a file name and
''' a password clause. The enums are bit flags, so roles, document groups and actions combine by
''' adding powers of two and are tested by masking.
''' </summary>
Module ModVarGlobali

    Public Const APP_NAME As String = "ArchCartDermo.NET"

    Public Const CAR_OR As String = "|"
    Public Const CAR_AND As String = "^"

    Public Const CONTATORE_ANNO_LUNG As Integer = 4
    Public Const CONTATORE_PROGRESSIVO_LUNG As Integer = 6

    Public Const sPreFixContatore_Cartella As String = "CARTELLA"

    ''' <summary>
    ''' Shares the value 1 with the Nuovo action flag, so testing it checks the same bit as the
    ''' new-record right.
    ''' </summary>
    Public Const INSERIMENTO_PAZIENTE As Integer = Autorizzazione_Azione.Nuovo

    ' Modalita' delle schede, come nelle altre form
    Public Const jModalitaSchedaVisione As String = "Visione"
    Public Const jModalitaSchedaNuovo As String = "Nuovo"
    Public Const jModalitaSchedaModifica As String = "Modifica"


    '********************************************************************
    ' Variabili globali
    '********************************************************************
    Public sDriveServer As String = My.Settings.DriveServer
    ''' <summary>
    ''' These values are read from My.Settings only once, during module initialization, so later
    ''' changes to the settings reach neither these fields nor the connection strings built from
    ''' them.
    ''' </summary>
    Public sPathServer As String = My.Settings.PathServer
    Public sDriveLocale As String = My.Settings.DriveLocale
    Public sPathLocale As String = My.Settings.PathLocale
    Public sIDTerminale As String = My.Settings.IDTerminale

    Public sCliente_IntestazioneR1 As String
    Public sCliente_IntestazioneR2 As String
    Public sCliente_IntestazioneR3 As String

    'Net
    Public sNet_Server As String
    Public sNet_Periferica As String
    Public sNet_UserName As String
    Public sNet_Password As String

    'Smtp
    Public sSMTP_Server As String
    Public sSMTP_ServerPort As String

    'Path Applicazione
    Public sPathApplicazione As String = System.Environment.CurrentDirectory

    ' Variabili globali per connessione ai diversi database
    Public sDBProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public sDBPassword As String = "Jet OLEDB:Database Password=<DB_PASSWORD>;"
    Public sDBPassword_Config As String = "Jet OLEDB:Database Password=<DB_CONFIG_PASSWORD>;"

    ' Utenze
    Public sUserNameSuperAdmin As String = "m.bianchi"
    Public sPasswordSuperAdmin As String = "<SUPERADMIN_PASSWORD>"
    Public sUserNameAdmin As String = "sysadmin"
    Public sPasswordAdmin As String = "<ADMIN_PASSWORD>"

    '# DBArchCartelle.mdb
    'NON CAMBIARE
    Public sDBName As String = "DBArchCartelle"

    ''' <summary>
    ''' Field initializers run in declaration order, so every piece used here must be declared above
    ''' it; for example, drive "S:" and path "\Arch" give Data Source=S:\Arch\DBArchCartelle.mdb
    ''' followed by the password clause.
    ''' </summary>
    Public sConnectionStringDBServer As String = sDBProvider & sDriveServer & sPathServer & "\" & sDBName & ".mdb; " & sDBPassword
    ''' <summary>
    ''' Same server folder, but the file name gets the "Mnt" suffix, giving DBArchCartelleMnt.mdb.
    ''' </summary>
    Public sConnectionStringDBServerMnt As String = sDBProvider & sDriveServer & sPathServer & "\" & sDBName & "Mnt.mdb; " & sDBPassword


    ''' <summary>
    ''' Points to the local drive under a Database subfolder and uses the config password clause,
    ''' not the archive one.
    ''' </summary>
    Public sConnectionStringDBClient As String = sDBProvider & sDriveLocale & sPathLocale & "\Database\DBClient.mdb; " & sDBPassword_Config
    Public sConnectionStringDBConfig As String = sDBProvider & sDriveServer & sPathServer & "\DBConfig.mdb; " & sDBPassword_Config
    ''' <summary>
    ''' Stops at the Database folder, so callers must append a file name and any password clause
    ''' themselves.
    ''' </summary>
    Public sConnectionStringDBLocale As String = sDBProvider & sDriveLocale & sPathLocale & "\Database\"


    ' Variabili AllargaMenuPrincipale
    Public oMDIPrincipale As MDIPrincipale

    Public sWebAzienda As String = "http://www.azienda.example"

    Public oDBDataSource As DBDataSource

    ' Personale
    Public iUser_ID As Integer
    Public sUser_Password As String
    Public xUser_Password_UC As Object
    Public sUser_PasswordDispositiva As String
    Public xUser_PasswordDispositiva_UC As Object
    Public sUser_PasswordSalt As String

    Public iUser_Ruolo As Integer
    Public iUser_Autorizzazione As Integer
    Public bAmministratore As Boolean

    'Codifica
    Public aLTPersonale_Area()() As String = {New String() {"0", "-"}, New String() {"1", "Amm.va"}, New String() {"2", "Altro"}}
    ''' <summary>
    ''' Each row is a code and label pair; the nonzero codes are powers of two that match the
    ''' Personale_RuoloOrganoDirettivo flags, and "0" means no role.
    ''' </summary>
    Public aLTPersonale_Ruolo()() As String = {New String() {"0", "-"}, New String() {"1", "Amm.vo"}, New String() {"2", "Amm.Vo Protocollo"}, New String() {"4", "Segretario"}, New String() {"8", "Altro"}, New String() {"16", "Direttore"}}

    ' dataTable indici di ricerca
    Public dtComuni As DataTableComuni
    Public lDataTableComuniCaricati As Boolean

    'SedeOperativa
    Public sDoc_FoglioDelega_Nominativo As String = "[NOMINATIVO]"
    Public sDoc_FoglioDelega_Bolla_Data As String = "[BOLLA_DATA]"
    Public sDoc_FoglioDelega_Bolla_Numero As String = "[BOLLA_NUMERO]"

    Public Enum Personale_Area
        AmmVa = 1
        Tecnica = 2
    End Enum

    Public Enum Personale_RuoloOrganoDirettivo
        AmmVo = 1
        AmmVo_Cartella = 2
        Segretario = 4
        Altro = 8
        Direttore = 16
        ''' <summary>
        ''' 31 is 1+2+4+8+16, so every role bit is set.
        ''' </summary>
        Amministratore = 31
    End Enum


    'Livelli 
    Enum Argomento_Livello
        Livello0 = 0
        Livello1 = 1
        Livello2 = 2
    End Enum

    'Colonne 
    Enum Argomento_Tree
        Livello = 0
        IDLivello0 = 1
        IDLivello1 = 2
        IDLivello2 = 3
    End Enum

    Enum Autorizzazione_Azione
        [Nuovo] = 1
        [Modifica] = 2
        [Cancellazione] = 4
        [Stampa] = 8
        ''' <summary>
        ''' 15 sets all four action bits; a value such as 5 (Nuovo + Cancellazione) grants insert
        ''' and delete but not edit or print.
        ''' </summary>
        Amministratore = 1 + 2 + 4 + 8
    End Enum

    Enum AutorizzazioneDocumento_Gruppo
        AmmVo = 1
        AmmVo_Protocollo = 2
        Segretario = 4
        PersonaleGenerico = 8
        Direttore = 16
        Tutti = 1 + 2 + 4 + 8 + 16
        ''' <summary>
        ''' Tutti and Standard share the value 31, so the two cannot be told apart at runtime.
        ''' </summary>
        Standard = 1 + 2 + 4 + 8 + 16
    End Enum


    '' Compito documentazione / cartelle
    Enum AutorizzazioneDocumento_Azione
        Lettura = 1
        Modifica = 2
        Cancellazione = 4
        Stampa = 8
        Tutto = 1 + 2 + 4 + 8
        ''' <summary>
        ''' 11 is 1+2+8: read, edit and print, without the delete bit.
        ''' </summary>
        Standard = 1 + 2 + 8
    End Enum


End Module
