' Stands in for Microsoft.Data.Odbc together with the dBase ODBC driver behind "FILEDSN=DBFCartella.dsn;",
' which the import of the old archive uses (ModImport.vb, ModSQL_DDL_DBF.vb, ModSQL_DML.vb:535-556).
' A small stand-in written from the program's calls, not the vendor's code: it reads the file DSN and
' the dBase III .dbf files itself, and answers only "SELECT * FROM <table>".
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.Microsoft.Data.Odbc

    Public Class OdbcConnection
        Private ReadOnly sConnectionString As String
        ' Folder of the .dbf files, the DefaultDir of the file DSN; Nothing while closed.
        Friend sCartella As String

        Public Sub New(ByVal connectionString As String)
            sConnectionString = connectionString
        End Sub

        ' Reads the [ODBC] section of the file DSN (path relative to the current directory).
        Public Sub Open()
            Dim sDsn As String = Regex.Match(sConnectionString, "FILEDSN\s*=\s*([^;]+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim
            Dim bODBC As Boolean = False
            For Each sRiga As String In File.ReadAllLines(sDsn)
                sRiga = sRiga.Trim
                If sRiga.StartsWith("[") Then
                    bODBC = sRiga.Equals("[ODBC]", StringComparison.OrdinalIgnoreCase)
                ElseIf bODBC AndAlso Regex.IsMatch(sRiga, "^DefaultDir\s*=", RegexOptions.IgnoreCase) Then
                    sCartella = Path.GetFullPath(sRiga.Substring(sRiga.IndexOf("=") + 1).Trim)
                End If
            Next
        End Sub

        Public Sub Close()
            sCartella = Nothing
        End Sub
    End Class

    Public Class OdbcParameter
        Public Property Value As Object
    End Class

    Public Class OdbcCommand
        Private ReadOnly sSQL As String
        Private ReadOnly dcConnessione As OdbcConnection

        ' "SELECT * FROM <table>" has no placeholders, so no parameter is ever added.
        Public ReadOnly Property Parameters As New List(Of OdbcParameter)

        Public Sub New(ByVal sql As String, ByVal connection As OdbcConnection)
            sSQL = sql
            dcConnessione = connection
        End Sub

        ' The table is the file <table>.DBF in the DSN folder, found whatever the case of its name.
        Public Function ExecuteReader() As OdbcDataReader
            Dim m As Match = Regex.Match(sSQL, "^\s*SELECT\s+\*\s+FROM\s+(\w+)\s*$", RegexOptions.IgnoreCase)
            Dim sFile As String = Array.Find(Directory.GetFiles(dcConnessione.sCartella), _
                Function(f) m.Success AndAlso String.Equals(Path.GetFileName(f), m.Groups(1).Value & ".DBF", StringComparison.OrdinalIgnoreCase))
            If sFile Is Nothing Then Throw New FileNotFoundException("Tabella dBase non trovata: " & sSQL)
            Return New OdbcDataReader(File.ReadAllBytes(sFile))
        End Function
    End Class

    ' Rows of one dBase III file: a 32-byte header, 32-byte field descriptors ended by &H0D, then
    ' fixed-length records whose first byte is "*" when the record is deleted.
    Public Class OdbcDataReader
        Private Class Campo
            Public Tipo As Char
            Public Posizione As Integer
            Public Lunghezza As Integer
            Public Decimali As Integer
        End Class

        Private aDati As Byte()
        Private ReadOnly iNumRecord, iInizio, iLungRecord As Integer
        Private ReadOnly oCodifica As Encoding
        Private ReadOnly dCampi As New Dictionary(Of String, Campo)(StringComparer.OrdinalIgnoreCase)
        Private iRecord As Integer = -1

        Friend Sub New(ByVal aFile As Byte())
            aDati = aFile
            iNumRecord = BitConverter.ToInt32(aFile, 4)
            iInizio = BitConverter.ToUInt16(aFile, 8)
            iLungRecord = BitConverter.ToUInt16(aFile, 10)
            ' Language driver byte: &H02 is DOS Multilingual (850); otherwise Windows ANSI (1252).
            oCodifica = Encoding.GetEncoding(If(aFile(29) = &H2, 850, 1252))
            Dim iPosizione As Integer = 1
            Dim p As Integer = 32
            Do While aFile(p) <> &HD
                Dim sNome As String = Encoding.ASCII.GetString(aFile, p, 11)
                If sNome.IndexOf(Chr(0)) >= 0 Then sNome = sNome.Substring(0, sNome.IndexOf(Chr(0)))
                dCampi(sNome.Trim) = New Campo With {.Tipo = Chr(aFile(p + 11)), .Posizione = iPosizione, .Lunghezza = aFile(p + 16), .Decimali = aFile(p + 17)}
                iPosizione += aFile(p + 16)
                p += 32
            Loop
        End Sub

        ' Moves to the next record not marked deleted.
        Public Function Read() As Boolean
            Do
                iRecord += 1
                If iRecord >= iNumRecord Then Return False
            Loop While aDati(iInizio + iRecord * iLungRecord) = AscW("*"c)
            Return True
        End Function

        ' Text (C) loses only its right padding, N/F without decimals give Integer (Long from 10
        ' digits), with decimals Double, D gives Date, L gives Boolean; a blank or unreadable value
        ' gives DBNull.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim c As Campo = Nothing
                If Not dCampi.TryGetValue(name, c) Then Throw New IndexOutOfRangeException(name)
                Dim s As String = oCodifica.GetString(aDati, iInizio + iRecord * iLungRecord + c.Posizione, c.Lunghezza).TrimEnd
                If s = "" Then Return System.DBNull.Value
                If c.Tipo <> "C"c Then s = s.TrimStart
                Select Case c.Tipo
                    Case "N"c, "F"c
                        If c.Decimali > 0 Then Return Double.Parse(s, CultureInfo.InvariantCulture)
                        If c.Lunghezza < 10 Then Return Integer.Parse(s, CultureInfo.InvariantCulture)
                        Return Long.Parse(s, CultureInfo.InvariantCulture)
                    Case "D"c
                        Dim d As Date
                        If Date.TryParseExact(s, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                        Return System.DBNull.Value
                    Case "L"c
                        If "TtYy".Contains(s) Then Return True
                        If "FfNn".Contains(s) Then Return False
                        Return System.DBNull.Value
                    Case Else
                        Return s
                End Select
            End Get
        End Property

        Public Sub Close()
            aDati = Nothing
        End Sub
    End Class

End Namespace
