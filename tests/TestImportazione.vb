Imports System.IO
Imports System.Text

''' <summary>
''' Strumenti › Database › Importazione DB storico, run by an administrator from the main window on
''' four small dBase III tables that the test writes.
''' </summary>
Public Class TestImportazione
    Inherits ProvaArchivio

    ''' <summary>Writes a dBase III table: aCampi as "NAME:type:length", values by field order.</summary>
    Private Shared Sub ScriviDBF(ByVal sFile As String, ByVal aCampi() As String, ByVal ParamArray aRighe()() As Object)
        ' Each record starts with a one-byte deletion flag, so iRecord starts at 1; for CARTELLA
        ' this gives 1 + 10 + 8 + 20 = 39.
        Dim aLung(aCampi.Length - 1) As Integer, iRecord As Integer = 1
        For i As Integer = 0 To aCampi.Length - 1
            aLung(i) = CInt(aCampi(i).Split(":"c)(2))
            iRecord += aLung(i)
        Next
        Using bw As New BinaryWriter(File.Create(sFile), Encoding.GetEncoding(1252))
            ' These are the header fields in dBase III order: the version byte 3, then the
            ' last-update bytes.
            bw.Write(CByte(3)) : bw.Write(New Byte() {126, 1, 1})
            bw.Write(aRighe.Length)
            ' The header is 32 bytes, plus 32 per field descriptor, plus the terminator; for three
            ' fields this is 32 + 96 + 1 = 129.
            bw.Write(CShort(32 + 32 * aCampi.Length + 1))
            bw.Write(CShort(iRecord))
            bw.Write(New Byte(19) {})
            For Each sCampo As String In aCampi
                Dim a() As String = sCampo.Split(":"c)
                ' A field descriptor is the name padded with nulls to 11 bytes, the type letter, 4
                ' reserved bytes, the length and 15 more bytes, 32 in all.
                bw.Write(Encoding.ASCII.GetBytes(a(0).PadRight(11, ChrW(0))))
                bw.Write(CByte(AscW(a(1)))) : bw.Write(New Byte(3) {})
                bw.Write(CByte(CInt(a(2)))) : bw.Write(New Byte(14) {})
            Next
            ' Byte 13 ends the field descriptors; byte 26 written at the end marks the end of the
            ' file.
            bw.Write(CByte(13))
            For Each aRiga As Object() In aRighe
                ' The leading space is the flag of a record that is not deleted.
                Dim sb As New StringBuilder(" ")
                For i As Integer = 0 To aCampi.Length - 1
                    Dim v As Object = aRiga(i)
                    If TypeOf v Is Date Then v = CDate(v).ToString("yyyyMMdd")
                    ' Integer values are right-aligned and all others left-aligned to the field
                    ' width, so an empty date becomes eight spaces.
                    sb.Append(If(TypeOf v Is Integer, CStr(v).PadLeft(aLung(i)), CStr(v).PadRight(aLung(i))))
                Next
                bw.Write(Encoding.GetEncoding(1252).GetBytes(sb.ToString()))
            Next
            bw.Write(CByte(26))
        End Using
    End Sub

    <Fact>
    Public Sub ImportaArchivioStoricoCollegato()
        ' This path is relative to the working folder that PreparaArchivio sets to the test output
        ' folder.
        Directory.CreateDirectory("dbf")
        ' Writes a file DSN that names the dBase ODBC driver and points it at the dbf folder.
        File.WriteAllText("DBFCartella.dsn", "[ODBC]" & vbCrLf & "DRIVER=Microsoft dBase Driver (*.dbf)" & vbCrLf & "DefaultDir=dbf" & vbCrLf)
        ScriviDBF("dbf/ANAGRAFI.DBF", {"COGNOME:C:20", "NOME:C:20", "DATANASCIT:D:8", "SESSO:C:1", "COMUNENASC:C:20", "INDIRIZZO:C:30", "CAP:C:5",
                                      "CITTA:C:20", "PROVINCIA:C:2", "TELEFONO1:C:15", "TELEFONO2:C:15", "TELEFONO3:C:15", "CODPAZIENT:C:8"},
                  New Object() {"ROSSI", "MARIO", #3/2/1950#, "M", "ROMA", "VIA APPIA 1", "00100", "ROMA", "RM", "06123", "", "", "P1"},
                  New Object() {"BIANCHI", "ANNA", #7/8/1961#, "F", "", "", "", "", "", "", "", "", "P2"},
                  New Object() {"", "LUCA", #1/2/1970#, "M", "", "", "", "", "", "", "", "", "P3"})
        ScriviDBF("dbf/CARTELLA.DBF", {"CODCARTELL:C:10", "CODPAZIENT:C:8", "CUSTODITA:C:20"},
                  New Object() {"C100", "P2", "ARMADIO 3"}, New Object() {"C200", "P1", ""})
        ScriviDBF("dbf/RICOVERO.DBF", {"CODCARTELL:C:10", "PRIMARIATO:N:3", "REGIME:N:3", "CODRICOVER:C:10", "DATAACCETT:D:8", "DATADIMISS:D:8",
                                      "TRASFERITO:C:10", "DIAGNOSI1:C:20", "DIAGNOSI2:C:20", "DIAGNOSI3:C:20", "DIAGNOSI4:C:20"},
                  New Object() {"C200", 2, 1, "R1", #1/10/2001#, #1/20/2001#, "", "PSORIASI", " VOLGARE", "", ""})
        ScriviDBF("dbf/RICHIEST.DBF", {"CODCARTELL:C:10", "CODRICOVER:C:10", "TIPORICHIE:N:3", "DATARICHIE:D:8", "DATAULTIMA:D:8", "DATACONSEG:D:8",
                                      "DATARESTIT:D:8", "NUMCOPIE:N:3", "DATABOLLA:D:8", "NUMBOLLA:C:10", "RICHIEDENT:C:20", "CONSEGNATA:C:20",
                                      "SPEDITA:C:1", "DELEGA:C:1"},
                  New Object() {"C200", "R1", 3, #2/1/2001#, "", "", "", 2, #2/3/2001#, "B77", "AVV. NERI", "", "S", "N"})

        ' A patient already in the archive keeps the mobile number it has.
        Esegui("INSERT INTO Paziente (Cognome, Nome, Cellulare1, Lock_IDUsers, IDUsersCreate, DataCreate) VALUES ('Verdi', 'Anna', '333 1234567', 0, 1, '2020-01-01 00:00:00')")
        ' Only the administrator sees the database group that holds the import button.
        Accedi(sUserNameAdmin)
        Dim oPrincipale As MDIPrincipale = ApriPrincipale()
        oPrincipale.RibbonButton_StrumentiDatabase_ImportazioneDB.PerformClick()
        oPrincipale.Close()

        ' Exactly one message: no error box appeared, and no unexpected window was recorded as
        ' "<name>".
        Assert.Equal({"Importazione terminata."}, oFinestre.Messaggi)
        ' The imported upper-case texts are stored in the case shown, and an imported patient gets
        ' an empty mobile number.
        Dim iRossi As Object = Esegui("SELECT ID FROM Paziente WHERE Cognome = 'Rossi' AND Nome = 'Mario' AND Citta = 'Roma' AND Cellulare1 = ''")
        ' The birth date is stored as text, so a prefix match ignores whatever time part follows
        ' it.
        Dim iBianchi As Object = Esegui("SELECT ID FROM Paziente WHERE Cognome = 'Bianchi' AND DataNascita LIKE '1961-07-08%'")
        Assert.NotNull(iRossi)
        ' C100 reaches Bianchi through CODPAZIENT P2, and CUSTODITA becomes Note; both sides are
        ' converted with CLng because the values come back as Object.
        Assert.Equal(CLng(iBianchi), CLng(Esegui("SELECT IDPaziente FROM Paziente_Cartella WHERE Cartella_Numero = 'C100' AND Note = 'ARMADIO 3'")))
        Dim iCartella As Object = Esegui("SELECT ID FROM Paziente_Cartella WHERE Cartella_Numero = 'C200' AND IDPaziente = ?", iRossi)
        ' RICOVERO joins folder C200 by CODCARTELL and keeps PRIMARIATO and REGIME as IDs; the
        ' diagnosis fields PSORIASI and " VOLGARE" must arrive as a single text in sentence case.
        Dim iRicovero As Object = Esegui("SELECT ID FROM Paziente_Ricovero WHERE IDCartella = ? AND IDPaziente = ? AND IDPrimariato = 2 AND IDRegime = 1 AND Ricovero_Numero = 'R1' AND Diagnosi = 'Psoriasi volgare'", iCartella, iRossi)
        Assert.NotNull(iRicovero)
        ' SPEDITA "S" is stored as 1 and DELEGA "N" as 0; COUNT comes back as Long, hence 1L.
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente_Richiesta WHERE IDRicovero = ? AND IDCartella = ? AND IDPaziente = ? AND IDTipoRichiesta = 3 " &
                                "AND NumeroCopie = 2 AND Bolla_Numero = 'B77' AND Spedita = 1 AND Delega = 0", iRicovero, iCartella, iRossi))
        ' A record with an empty surname is still imported.
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente WHERE Cognome = '' AND Nome = 'Luca'"))
        ' Only the Verdi row has a mobile number, so the import neither cleared it nor gave one to
        ' the patients it added.
        Assert.Equal("333 1234567", Esegui("SELECT group_concat(Cellulare1) FROM Paziente WHERE Cellulare1 <> ''"))
    End Sub

End Class
