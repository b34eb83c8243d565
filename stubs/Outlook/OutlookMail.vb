' Stand-in for Outlook's new mail message (Application.CreateItem(olMailItem) of the Outlook stand-in, OutlookStandIn.vb),
' with the members 006 MailGestoreDiDefaultClass.Apri calls. Display shows the message in a window of its own (recipients,
' subject, text, attached files) where the user sends or closes it; Send raises the Send event and, unless a handler
' cancels, writes the message as a .eml file into the outbox: the folder named by the environment variable
' VELLELIO_OUTLOOK_OUTBOX, else <ApplicationData>/Outlook/Outbox. The sender is the user of this machine. As Outlook, an
' attached file is read when it is added, so the caller may delete it afterwards.
Imports System.IO
Imports System.Net.Mail

Namespace OutlookStandIn

    Public Class MailMessageItem
        Implements Outlook.MailItem, Outlook.Recipients, Outlook.Attachments

        Public ReadOnly RecipientList As New List(Of MailRecipient)
        Public ReadOnly AttachmentList As New List(Of MailAttachment)
        Public Property Subject As String = "" Implements Outlook._MailItem.Subject
        ''' <summary>
        ''' Body and HTMLBody are separate here, unlike Outlook, where setting HTMLBody also changes
        ''' Body; SendMail and the window use HTMLBody whenever it is not empty.
        ''' </summary>
        Public Property Body As String = "" Implements Outlook._MailItem.Body
        Public Property HTMLBody As String = "" Implements Outlook._MailItem.HTMLBody

        Public Event Send As Outlook.ItemEvents_10_SendEventHandler Implements Outlook.ItemEvents_10_Event.Send

        Public ReadOnly Property Recipients As Outlook.Recipients Implements Outlook._MailItem.Recipients
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Attachments As Outlook.Attachments Implements Outlook._MailItem.Attachments
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' The name is not resolved against an address book, unlike Outlook; SendMail hands it to
        ''' MailMessage as an e-mail address, so a display name without one fails there with a
        ''' FormatException.
        ''' </summary>
        Public Function AddRecipient(ByVal name As String) As Outlook.Recipient Implements Outlook.Recipients.Add
            Dim recipient As New MailRecipient With {.Name = name}
            RecipientList.Add(recipient)
            Return recipient
        End Function

        ''' <summary>
        ''' Only a file path is taken, unlike Outlook's Add, which also accepts an Outlook item and
        ''' takes the type, position and display name that this one lacks.
        ''' </summary>
        Public Function AddAttachment(ByVal source As Object) As Outlook.Attachment Implements Outlook.Attachments.Add
            Dim attachment As New MailAttachment With {.FileName = Path.GetFileName(CStr(source)), .Content = File.ReadAllBytes(CStr(source))}
            AttachmentList.Add(attachment)
            Return attachment
        End Function

        Public Sub Display(ByVal modal As Object) Implements Outlook._MailItem.Display
            Dim window As New MailWindow(Me)
            If modal IsNot Nothing AndAlso CBool(modal) Then
                window.ShowDialog()
                window.Dispose()
            Else
                window.Show()
            End If
        End Sub

        Public Sub SendMail() Implements Outlook._MailItem.Send
            Dim cancel As Boolean = False
            RaiseEvent Send(cancel)
            If cancel Then Return
            Dim folder = Environment.GetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Outlook", "Outbox")
            Directory.CreateDirectory(folder)
            Using message As New MailMessage
                message.From = New MailAddress(Environment.UserName & "@" & Environment.MachineName)
                For Each recipient In RecipientList
                    Select Case recipient.Type
                        Case Outlook.OlMailRecipientType.olCC : message.CC.Add(recipient.Name)
                        Case Outlook.OlMailRecipientType.olBCC : message.Bcc.Add(recipient.Name)
                        Case Else : message.To.Add(recipient.Name)
                    End Select
                Next
                message.Subject = Subject
                message.IsBodyHtml = HTMLBody <> ""
                message.Body = If(message.IsBodyHtml, HTMLBody, Body)
                For Each attachment In AttachmentList
                    message.Attachments.Add(New Attachment(New MemoryStream(attachment.Content), attachment.FileName))
                Next
                Using client As New SmtpClient With {.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = folder}
                    client.Send(message)
                End Using
            End Using
        End Sub

    End Class

    Public Class MailRecipient
        Implements Outlook.Recipient

        Public Name As String
        Public Property Type As Integer = Outlook.OlMailRecipientType.olTo Implements Outlook.Recipient.Type
    End Class

    Public Class MailAttachment
        Implements Outlook.Attachment

        Public FileName As String
        Public Content As Byte()
    End Class

    ''' <summary>The message window of Display: what the message holds, with Invia (Send) and Chiudi.</summary>
    Public Class MailWindow
        Inherits Form

        Public ReadOnly txtMessaggio As New TextBox With {.Name = "txtMessaggio", .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Public ReadOnly btnInvia As New Button With {.Name = "btnInvia", .Text = "Invia", .Dock = DockStyle.Left}
        Public ReadOnly btnChiudi As New Button With {.Name = "btnChiudi", .Text = "Chiudi", .Dock = DockStyle.Right}

        Public Sub New(ByVal item As MailMessageItem)
            Text = item.Subject
            Width = 640
            Height = 480
            Dim lines As New List(Of String)
            For Each type In {Outlook.OlMailRecipientType.olTo, Outlook.OlMailRecipientType.olCC, Outlook.OlMailRecipientType.olBCC}
                lines.Add(type.ToString.Substring(2) & ": " & String.Join("; ", item.RecipientList.Where(Function(r) r.Type = type).Select(Function(r) r.Name)))
            Next
            lines.Add("Oggetto: " & item.Subject)
            lines.Add("Allegati: " & String.Join("; ", item.AttachmentList.Select(Function(a) a.FileName)))
            lines.Add("")
            lines.Add(If(item.HTMLBody <> "", item.HTMLBody, item.Body))
            txtMessaggio.Text = String.Join(vbCrLf, lines)
            Dim buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
            buttons.Controls.Add(btnInvia)
            buttons.Controls.Add(btnChiudi)
            Controls.Add(txtMessaggio)
            Controls.Add(buttons)
            AddHandler btnInvia.Click, Sub()
                                           item.SendMail()
                                           Close()
                                       End Sub
            AddHandler btnChiudi.Click, Sub() Close()
        End Sub

    End Class

End Namespace
