' Stand-in for the "SendFileTo.MAPI" mail helper the program used (it opened the mail
' client's window through Windows MAPI, which does not exist here). Written from its only
' caller, register.vb: New, AddRecipientTo(address), SendMailPopup(subject, body).
' Instead of a mail window it writes the composed message (recipients, subject, body) as a
' plain text message file (.eml) into the folder "Mail" in the program's working directory
' (Environment.CurrentDirectory), creating the folder if needed. SendMailPopup returns 0,
' the MAPI success code, when the file was written, otherwise a non-zero code (2, failure).
Imports System.IO
Imports System.Text

Namespace Global.SendFileTo

    Public Class MAPI

        Private ReadOnly recipients As New List(Of String)

        Public Function AddRecipientTo(ByVal email As String) As Boolean
            recipients.Add(email)
            Return True
        End Function

        Public Function SendMailPopup(ByVal strSubject As String, ByVal strBody As String) As Integer
            Try
                Dim folder As String = Path.Combine(Environment.CurrentDirectory, "Mail")
                Directory.CreateDirectory(folder)
                Dim name As String = Path.Combine(folder, "mail_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".eml")
                Dim text As New StringBuilder()
                text.Append("Date: " & DateTime.UtcNow.ToString("R") & vbCrLf)
                text.Append("To: " & String.Join(", ", recipients) & vbCrLf)
                text.Append("Subject: " & strSubject & vbCrLf)
                text.Append("Content-Type: text/plain; charset=utf-8" & vbCrLf)
                text.Append(vbCrLf)
                ' The caller separates body lines by a carriage return only: write them as lines.
                text.Append(strBody.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr).Replace(vbCr, vbCrLf) & vbCrLf)
                File.WriteAllText(name, text.ToString(), New UTF8Encoding(False))
                recipients.Clear()
                Return 0
            Catch ex As Exception
                Return 2
            End Try
        End Function

    End Class

End Namespace
