' Stand-in for Microsoft Outlook (Microsoft.Office.Interop.Outlook), which these machines cannot
' have. Only what briteLio calls: Application.CreateItem(OlItemType.olMailItem) gives a mail item
' (To, Subject, HTMLBody, Attachments.Add); Display writes the draft, with the names of its
' attachments, as a text file into the folder "outbox" beside the program
' (Application.StartupPath), where a user can read it.

Imports System.IO
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Outlook

    ''' <summary>
    ''' Each MailItem keeps To, Subject and HTMLBody as plain fields that start empty, and its
    ''' Attachments object remembers only names, which Display reads through the Friend Names list
    ''' to build the draft.
    ''' </summary>
    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlAttachmentType
        olByValue = 1
        olByReference = 4
        olEmbeddeditem = 5
        olOLE = 6
    End Enum

    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            If ItemType <> OlItemType.olMailItem Then
                Throw New ArgumentException("Only mail items can be made.", "ItemType")
            End If
            Return New MailItem
        End Function
    End Class

    Public Interface _MailItem
        Property [To]() As String
        Property Subject() As String
        Property HTMLBody() As String
        ReadOnly Property Attachments() As Attachments
        Sub Display(Optional ByVal Modal As Object = Nothing)
    End Interface

    Public Class MailItem
        Implements _MailItem

        Private strTo As String = ""
        Private strSubject As String = ""
        Private strHTMLBody As String = ""
        Private objAttachments As New Attachments

        Public Property [To]() As String Implements _MailItem.To
            Get
                Return strTo
            End Get
            Set(ByVal value As String)
                strTo = value
            End Set
        End Property

        Public Property Subject() As String Implements _MailItem.Subject
            Get
                Return strSubject
            End Get
            Set(ByVal value As String)
                strSubject = value
            End Set
        End Property

        Public Property HTMLBody() As String Implements _MailItem.HTMLBody
            Get
                Return strHTMLBody
            End Get
            Set(ByVal value As String)
                strHTMLBody = value
            End Set
        End Property

        Public ReadOnly Property Attachments() As Attachments Implements _MailItem.Attachments
            Get
                Return objAttachments
            End Get
        End Property

        ''' <summary>Writes the draft into the outbox folder.</summary>
        Public Sub Display(Optional ByVal Modal As Object = Nothing) Implements _MailItem.Display
            Dim strFolder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "outbox")
            Directory.CreateDirectory(strFolder)
            Dim sb As New StringBuilder
            sb.AppendLine("To: " & strTo)
            sb.AppendLine("Subject: " & strSubject)
            For Each strName As String In objAttachments.Names
                sb.AppendLine("Attachment: " & strName)
            Next
            sb.AppendLine()
            sb.AppendLine(strHTMLBody)
            Dim strFile As String = Path.Combine(strFolder, "draft-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt")
            File.WriteAllText(strFile, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

    Public Class Attachments
        Private lstNames As New List(Of String)

        ''' <summary>Keeps the attachment's display name (its file name when none is given).</summary>
        Public Function Add(ByVal Source As Object, Optional ByVal Type As Object = Nothing, Optional ByVal Position As Object = Nothing, Optional ByVal DisplayName As Object = Nothing) As Object
            Dim strName As String
            ' Nothing is read from Source and no path is checked, where Outlook attaches the file
            ' and fails on one that does not exist; Type and Position are ignored.
            If DisplayName Is Nothing OrElse DisplayName.ToString() = "" Then
                strName = Source.ToString()
            Else
                strName = DisplayName.ToString()
            End If
            lstNames.Add(strName)
            Return strName
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return lstNames.Count
            End Get
        End Property

        Friend ReadOnly Property Names() As List(Of String)
            Get
                Return lstNames
            End Get
        End Property
    End Class

End Namespace
