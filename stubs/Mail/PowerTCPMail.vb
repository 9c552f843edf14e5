' Stands in for Dart.PowerTCP.Mail as ModFunzioniUtili.InviaEMail uses it (Smtp, MessageStream,
' MailAddress, MimeAttachmentStream). A small stand-in written from the program's calls, not the
' vendor's code; the real work is handed to System.Net.Mail.

Namespace Global.Dart.PowerTCP.Mail

    Public Class Smtp
        Private oClient As System.Net.Mail.SmtpClient

        Public Property Server As String
        Public Property ServerPort As Integer

        Public Sub Send(ByVal oMessaggio As MessageStream)
            oClient = New System.Net.Mail.SmtpClient(Server, ServerPort)
            oClient.Send(oMessaggio)
        End Sub

        ' Closes the connection of the last Send, if any.
        Public Sub Close()
            If oClient IsNot Nothing Then oClient.Dispose()
            oClient = Nothing
        End Sub
    End Class

    ' To, CC, BCC (MailMessage.Bcc) and Attachments come from MailMessage; Text is the body.
    Public Class MessageStream
        Inherits System.Net.Mail.MailMessage

        Public Property Text As String
            Get
                Return Body
            End Get
            Set(ByVal value As String)
                Body = value
            End Set
        End Property
    End Class

    Public Class MailAddress
        Inherits System.Net.Mail.MailAddress

        Public Sub New(ByVal sIndirizzo As String)
            MyBase.New(sIndirizzo)
        End Sub
    End Class

    Public Class MimeAttachmentStream
        Inherits System.Net.Mail.Attachment

        Public Sub New(ByVal sFile As String)
            MyBase.New(sFile)
        End Sub
    End Class

End Namespace
