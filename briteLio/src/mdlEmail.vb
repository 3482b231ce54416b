Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail

''' <summary>
''' Sends a file by mail in two ways: directly over SMTP using the settings held in mdlConnect, or
''' by exporting a report to PDF and opening a prepared Outlook draft that the user finishes.
''' </summary>
Module mdlEmail

    ''' <summary>
    ''' Refilled from the mdlConnect SMTP settings at the start of each SMTP send, so edits to those
    ''' settings apply on the next send.
    ''' </summary>
    Dim strPortNo, strEmailFrom As String
    Dim strPass As String = ""
    Dim strSMTPNm As String = ""

    ''' <summary>
    ''' Builds an HTML message to strToEmail plus strAltEmail, with optional CC and BCC, attaches
    ''' strFileName and sends it over SSL, logging in with the sender address and password. Any
    ''' exception, whatever its cause, ends in the same modal notice about SMTP settings.
    ''' </summary>
    Friend Function sendFile(ByVal strToEmail As String, ByVal strAltEmail As String, ByVal strCCEmail As String, ByVal strBCCEmail As String, ByVal strSubject As String, ByVal strBody As String, ByVal strFileName As String)

        strPortNo = strSMTPPortNo
        strEmailFrom = strSMTPEmail 'default from address
        strPass = strSMTPPass
        strSMTPNm = strSMTP ' Default SMTP name

        Dim msgMail As MailMessage = Nothing
        Dim smtp As SmtpClient = Nothing
        Try
            Dim a As Attachment = Nothing
            'Define the MailMessage object.
            msgMail = New MailMessage()
            msgMail.IsBodyHtml = True
            'Define the from address. We will static here. 

            msgMail.From = New MailAddress(strEmailFrom)
            'Define the To address. 
            Dim strTTo As String = ""
            ' The addresses are joined with a comma because MailAddressCollection.Add splits a
            ' comma-separated list, so a main and an alternate address become two recipients; CC
            ' and BCC accept lists the same way.
            strTTo = strToEmail
            If strAltEmail <> "" Then
                strTTo = strTTo & "," & strAltEmail
            End If
            msgMail.To.Add(strTTo)
            'Define the CC address. 
            If strCCEmail <> "" Then
                msgMail.CC.Add(strCCEmail)
            End If
            'Define the BCC address. 
            If strBCCEmail <> "" Then
                msgMail.Bcc.Add(strBCCEmail)
            End If
            'Define the Subject.
            msgMail.Subject = strSubject

            'Define the Body Message.
            msgMail.Body = strBody
            ' Attachment opens the file by path, so a missing file throws here and ends in the
            ' SMTP notice.
            a = New Attachment(strFileName)
            msgMail.Attachments.Add(a)

            'Define the SmtpClient.
            smtp = New SmtpClient(strSMTPNm)
            ' Port is an Integer, so the string converts implicitly; a blank or non-numeric
            ' setting throws and shows the same notice.
            smtp.Port = strPortNo
            smtp.EnableSsl = True
            ' The sender address also serves as the login user name.
            smtp.Credentials = (New System.Net.NetworkCredential(strEmailFrom, strPass))
            smtp.Send(msgMail)

        Catch ex As Exception

            ' Uses the form's default instance, setting its message type, button layout and text
            ' before ShowDialog blocks until it closes.
            With frmMessgage

                .strMsgType = "Info"
                .strMsgButton = "Diff"

                .btnClose.Visible = False
                .btnOk.Visible = True

                .btnOk.Text = "Ok"
                .lblMessage.Text = "Please Set SMTP Setting"

                .ShowDialog()

            End With

        Finally
            ' Disposing the message also disposes its attachments, releasing the handle on the
            ' attached file.
            If smtp IsNot Nothing Then smtp.Dispose()
            If msgMail IsNot Nothing Then msgMail.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' rpt is late-bound and has to expose Crystal Reports ExportOptions and Export. A heading such
    ''' as Invoice - Print Preview gives Invoice.pdf in the startup folder and the mail subject
    ''' Invoice Copy.
    ''' </summary>
    Friend Sub SendOutLookEmail(ByVal rpt, ByVal strFileHeading)
        Try
            Dim DiskOpts As New DiskFileDestinationOptions
            Dim formatOpts As New PdfRtfWordFormatOptions

            Dim pdfFileNm As String = strFileHeading.Replace(" - Print Preview", "")

            DiskOpts.DiskFileName = Application.StartupPath & "\\" & pdfFileNm & ".pdf"
            ' Destination and format are set on the report's export options before Export, which
            ' writes the PDF to DiskOpts.DiskFileName.
            Dim exportOpts As ExportOptions = rpt.ExportOptions
            With exportOpts
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = DiskOpts
            End With

            rpt.Export()

            ' Two arguments select the Outlook overload of sendFile below, not the SMTP one.
            sendFile(pdfFileNm & " Copy", Application.StartupPath & "\\" & pdfFileNm & ".pdf")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Opens a draft instead of sending: Outlook gets the file attached, the subject and a fixed
    ''' HTML body, and the user adds recipients and sends it. Any failure, including Outlook being
    ''' unavailable, shows the same prompt.
    ''' </summary>
    Friend Sub sendFile(ByVal strSubject As String, ByVal strFileNm As String)
        Try
            Dim AppObj As New Outlook.Application() 'It is the object of outlook so outlook will be open when we will   instantiate it.
            ' To send E-Mail from outlook first we have to create a message item. 
            ' This message item object is created by AppObj. 
            Dim MailObj As Outlook._MailItem = AppObj.CreateItem(Outlook.OlItemType.olMailItem) 'It creates new message. _MailItem class is a class of Outlook.
            Dim fileAttachment As Net.Mail.Attachment = Nothing
            'Add the file attachment to this e-mail message.
            MailObj.Attachments.Add(strFileNm, Outlook.OlAttachmentType.olByValue, 1, strFileNm)
            MailObj.Subject = strSubject
            ' Fixed HTML text whose only varying part is strCmpName in the closing regards.
            MailObj.HTMLBody = "<html xmlns='http://www.w3.org/1999/xhtml'><body><table width='600' border='0' cellspacing='0' cellpadding='0' align='left' >" &
                "          <tr>" &
                "          <td><table width='100%' bgcolor='#ffffff' border='0' cellspacing='0' cellpadding='0' align='left'  style='background-color:#ffffff;'>" &
                "                <tr>" &
                "                <td height='23' colspan='2'>&nbsp;</td>" &
                "              </tr>" &
                "              <tr>" &
                "                <td colspan='2'><table width='100%' border='0' cellspacing='0' cellpadding='0' align='center'>" &
                "                    <tr>" &
                "                      <td width='23'>&nbsp;</td>" &
                "                      <td><table width='76%' border='0' cellspacing='0' cellpadding='0' align='left'  id='banner' style='border-collapse:collapse; mso-table-lspace:0pt; mso-table-rspace:0pt;'>" &
                "                          <tr>" &
                "                            <td style='font:bold 27px Arial, Helvetica, sans-serif; ' >Dear Sir/Madam,</td>" &
                "                          </tr>" &
                "                          <tr>" &
                "                           <td height='20'>&nbsp;</td>" &
                "                          </tr>" &
                "                        </table>" &
                "                        </td>" &
                "                      <td width='23'>&nbsp;</td>" &
                "                    </tr>" &
                "                  </table>" &
                "                  " &
                "                  <table width='100%' border='0' cellspacing='0' cellpadding='0' align='center'>" &
                "                    <tr>" &
                "                      <td width='23'>&nbsp;</td>" &
                "                      <td>" &
                "                        <table width='100%' border='0' cellspacing='0' cellpadding='0' align='right' >" &
                "                          <tr>" &
                "                            <td style='font:14px/19px Arial, Helvetica, sans-serif; color:#333332;padding-left:15px;'>Kindly find the files attached herewith." &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</td>" &
                "                          </tr>" &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  <tr>" &
                "                            <td height='20'>&nbsp;</td>" &
                "                          </tr>" &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "   " &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  <tr>" &
                "                            <td style='font:14px/19px Arial, Helvetica, sans-serif; color:#333332;padding-left:15px;'>If you have any questions or issues with attachment, please feel free call. </td>" &
                "                          </tr>" &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "                         </table></td>" &
                "                      <td width='23'>&nbsp;</td>" &
                "                    </tr>" &
                "                    <tr>" &
                "                     <td height='16'>&nbsp;</td>" &
                "                      <td height='16'>&nbsp;</td>" &
                "                      <td height='16'>&nbsp;</td>" &
                "                    </tr>" &
                "                  </table></td>" &
                "              </tr>" &
                "              <tr>" &
                "                <td colspan='2' style='border-bottom:1px solid #dbdbdb;'>&nbsp;</td>" &
                "              </tr>" &
                "<tr>" &
                "  <td width='4%' style='border-bottom:1px solid #dbdbdb;'>&nbsp;</td>" &
                "  <td width='96%' style='border-bottom:1px solid #dbdbdb;'><table width='100%' border='0' cellspacing='0' cellpadding='0' align='left'>" &
                "                          <tr>" &
                "                            <td align='left' style='font:12px Helvetica,  Arial, sans-serif; color:#000000;'> With Regards, <br> " & strCmpName & "</td>" &
                "                          </tr>" &
                "                          <tr>" &
                "                            <td height='19'>&nbsp;</td>" &
                "                          </tr>" &
                "                        </table></td>" &
                "</tr>" &
                "</table></td>" &
                "        </tr>" &
                "      </table></body></html>"
            ' To is left empty, so recipients are entered in the open draft.
            MailObj.To = ""
            ' Display without arguments shows the draft non-modally, so this method returns while
            ' the draft is still open.
            MailObj.Display()
        Catch ex As Exception
            MsgBox("Please Open Your Outlook")
        End Try
    End Sub
End Module
