' Stand-in for the user's e-mail program, which the terminal hands a message to (recipient, subject,
' text and an attached document) for the user to send. There is no mail program here (no MAPI), so
' each message is written as a .eml file (MIME, the attachment in Base64) into an outbox folder:
'   %NORRELIO_OUTBOX%\                      when the environment variable NORRELIO_OUTBOX is set,
'   <ApplicationData>\NorreLio\Outbox\      else (under Mono ~/.config/NorreLio/Outbox/).
' Each file is named "<yyyyMMdd-HHmmss-fff> <subject>.eml".
Imports System.IO
Imports System.Text

Namespace Mail

    Public Class MailProgram

        ''' <summary>Hands a message to the mail program; returns the .eml file written.</summary>
        Public Shared Function Send(ByVal Recipient As String, ByVal Subject As String, ByVal Body As String, ByVal AttachmentPath As String) As String
            Dim strOutbox As String = Environment.GetEnvironmentVariable("NORRELIO_OUTBOX")
            If String.IsNullOrEmpty(strOutbox) Then strOutbox = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NorreLio", "Outbox")
            Directory.CreateDirectory(strOutbox)

            Dim strBoundary As String = "----=_" & Guid.NewGuid().ToString("N")
            Dim sb As New StringBuilder
            sb.Append("From: ").Append(Environment.UserName).Append("@").Append(Environment.MachineName).Append(vbCrLf)
            sb.Append("To: ").Append(Recipient).Append(vbCrLf)
            sb.Append("Subject: ").Append(Subject).Append(vbCrLf)
            sb.Append("Date: ").Append(DateTime.Now.ToString("ddd, dd MMM yyyy HH:mm:ss ", Globalization.CultureInfo.InvariantCulture)).Append(DateTime.Now.ToString("zzz").Replace(":", "")).Append(vbCrLf)
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            sb.Append("Content-Type: multipart/mixed; boundary=""").Append(strBoundary).Append("""").Append(vbCrLf).Append(vbCrLf)
            sb.Append("--").Append(strBoundary).Append(vbCrLf)
            sb.Append("Content-Type: text/plain; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: 8bit").Append(vbCrLf).Append(vbCrLf)
            sb.Append(Body).Append(vbCrLf)
            If Not String.IsNullOrEmpty(AttachmentPath) Then
                Dim strName As String = Path.GetFileName(AttachmentPath)
                sb.Append("--").Append(strBoundary).Append(vbCrLf)
                sb.Append("Content-Type: application/octet-stream; name=""").Append(strName).Append("""").Append(vbCrLf)
                sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf)
                sb.Append("Content-Disposition: attachment; filename=""").Append(strName).Append("""").Append(vbCrLf).Append(vbCrLf)
                sb.Append(Convert.ToBase64String(File.ReadAllBytes(AttachmentPath), Base64FormattingOptions.InsertLineBreaks)).Append(vbCrLf)
            End If
            sb.Append("--").Append(strBoundary).Append("--").Append(vbCrLf)

            Dim strSafeSubject As String = String.Join("_", Subject.Split(Path.GetInvalidFileNameChars()))
            Dim strFile As String = Path.Combine(strOutbox, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & " " & strSafeSubject & ".eml")
            File.WriteAllText(strFile, sb.ToString(), New UTF8Encoding(False))
            Return strFile
        End Function

    End Class

End Namespace
