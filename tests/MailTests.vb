Imports System.IO

''' <summary>作者へ要望・不具合を報告: the menu item opens the mail form, 送信 delivers to stubs/smtp_server.py.</summary>
Public Class MailTests
    <Fact>
    Public Sub FeedbackMailIsDelivered()
        WriteSetting()
        Dim outdir = Path.Combine(Path.GetTempPath(), "sqlconvert-mail-" & Guid.NewGuid.ToString("N"))
        ' The stubs folder is resolved four levels above the directory that holds Setting.xml and
        ' the program.
        Dim stubs = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(SettingFile), "../../../../stubs"))
        Dim psi As New ProcessStartInfo("python3", """" & Path.Combine(stubs, "smtp_server.py") & """ """ & outdir & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim server = Process.Start(psi)
        Dim f As Global.SQLConvert.SQLConvert = Nothing
        Try
            ' This blocks until the stub prints its first line. The form is only started after the
            ' stub reports it is listening. A different first line fails here, and Finally still
            ' kills the process.
            Assert.Equal("listening", server.StandardOutput.ReadLine())
            f = StartForm()
            ' the setting SmtpHost points the mail at the stand-in on this machine
            Global.SQLConvert.My.MySettings.Default("SmtpHost") = "localhost"
            Clipboard.SetText("select 1 from dual")
            f.ctmsSakusha.PerformClick()
            Application.DoEvents()
            Dim mail = Application.OpenForms.OfType(Of Global.SQLConvert.Mail).Single()
            Assert.Contains("select 1 from dual", mail.txtMsg.Text)
            mail.txtMsg.Text = mail.txtMsg.Text.Replace("コメント↓" & vbCrLf, "コメント↓" & vbCrLf & "もっと速くしてください")
            Dim closed As String = Nothing
            Dim tim As New Timer With {.Interval = 200}
            AddHandler tim.Tick, Sub()
                                     ' Both captions are closed, so an error box ends the wait
                                     ' with a failed assertion instead of a hang.
                                     Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = "正常" OrElse o.Text = "エラー")
                                     If box Is Nothing Then Exit Sub
                                     closed = box.Text
                                     box.Close()
                                 End Sub
            tim.Start()
            mail.btnSend.PerformClick()
            ' The loop waits up to 30 seconds, pumping messages every 20 ms, for a box that
            ' appears after PerformClick returns.
            Dim until = Now.AddSeconds(30)
            While closed Is Nothing AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            ' The timer is stopped so it cannot close boxes opened by later tests.
            tim.Stop()
            Assert.Equal("正常", closed)
            Dim eml = File.ReadAllText(Directory.GetFiles(outdir, "*.eml").Single())
            Dim body = Decode(eml)
            Assert.Contains("もっと速くしてください", body)
            Assert.Contains("select 1 from dual", body)
            Assert.Contains("    <string>実行</string>", body)
        Finally
            server.Kill()
            If Directory.Exists(outdir) Then Directory.Delete(outdir, True)
            If f IsNot Nothing Then f.Close()
        End Try
    End Sub

    ''' <summary>The text of a received message, its body base64 or quoted-printable.</summary>
    Private Function Decode(eml As String) As String
        ' Headers end at the first blank line. With no blank line, IndexOf gives -1 and Substring
        ' throws.
        Dim i = eml.IndexOf(vbCrLf & vbCrLf)
        Dim head = eml.Substring(0, i)
        Dim body = eml.Substring(i + 4)
        ' Any "base64" in the headers selects decoding. Every other body is returned as it
        ' arrived.
        If head.Contains("base64") Then
            ' Line breaks inside the base64 block are removed before decoding, and the bytes are
            ' read as UTF-8.
            Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(body.Replace(vbCrLf, "")))
        End If
        Return body
    End Function
End Class
