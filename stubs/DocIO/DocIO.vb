' Stands in for Syncfusion DocIO as ModFunzioniApplicazione.Richieste_ComponiFoglioDelega uses it:
' open a Word document, replace the placeholders, save it under another name. A small stand-in written
' from the program's calls, not the vendor's code. It works on RTF documents (Word opens them under a
' .doc name): the placeholders are replaced in the RTF text and the result is written back.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.Syncfusion.DocIO.DLS

    Public Class WordDocument
        ' Latin-1 maps every byte to one character, so the file is written back byte for byte.
        Private Shared ReadOnly oCodifica As Encoding = Encoding.GetEncoding(28591)
        Private sTesto As String

        Public Sub New(ByVal sFile As String)
            sTesto = File.ReadAllText(sFile, oCodifica)
            If Not sTesto.StartsWith("{\rtf") Then Throw New NotSupportedException("Il documento non è in formato RTF: " & sFile)
        End Sub

        ' Replaces every occurrence; with bWholeWord no letter or digit may touch the match. The
        ' replacement is written as RTF text (\ { } escaped, other than ASCII as \uN?).
        Public Sub Replace(ByVal sCercato As String, ByVal sSostituto As String, ByVal bMatchCase As Boolean, ByVal bWholeWord As Boolean)
            Dim sRTF As New StringBuilder
            For Each ch As Char In sSostituto
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sRTF.Append("\" & ch)
                ElseIf AscW(ch) > 127 Then
                    sRTF.Append("\u" & If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch)) & "?")
                Else
                    sRTF.Append(ch)
                End If
            Next
            Dim sModello As String = Regex.Escape(sCercato)
            If bWholeWord Then sModello = "(?<![\p{L}\p{N}_])" & sModello & "(?![\p{L}\p{N}_])"
            sTesto = Regex.Replace(sTesto, sModello, Function(m) sRTF.ToString, If(bMatchCase, RegexOptions.None, RegexOptions.IgnoreCase))
        End Sub

        Public Sub Save(ByVal sFile As String)
            File.WriteAllText(sFile, sTesto, oCodifica)
        End Sub

        ' Releases the document's text; the object is not used after this.
        Public Sub Close()
            sTesto = Nothing
        End Sub
    End Class

End Namespace

' ModFunzioniApplicazione.vb imports Syncfusion.DLS but uses nothing from it; VB knows a namespace
' only through a type, so this empty marker is all there is.
Namespace Global.Syncfusion.DLS
    Friend NotInheritable Class NamespaceMarker
    End Class
End Namespace
