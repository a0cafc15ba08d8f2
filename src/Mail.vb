' A Windows Forms dialog for sending feedback by mail. On load it fills the message box with a
' comment area, the clipboard text and each Setting string wrapped in string tags. On send it adds
' the time and version, sends the text over SMTP asynchronously and hides itself. The completion
' handler reports the result, shows the form again after a cancel or error so the user can retry,
' and closes it on success. One SmtpClient is reused across sends and disposed when the form
' closes.
Imports System.Net
Imports System.Net.Mail
Imports System.ComponentModel

Public Class Mail

    ''' <summary>
    ''' Must be set before the form loads; if it is Nothing, that section has only its heading.
    ''' </summary>
    Public Setting() As String
    ''' <summary>
    ''' Created on the first send so the SendCompleted handler is attached only once.
    ''' </summary>
    Private sc As SmtpClient = Nothing

    Private Sub Mail_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtMsg.Text = ""

        txtMsg.Text &= "コメント↓" & vbCrLf
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf

        txtMsg.Text &= "クリップボードの内容↓" & vbCrLf
        ' Reading the clipboard can throw; on failure this section stays empty.
        Try
            txtMsg.Text &= Clipboard.GetText() & vbCrLf
        Catch ex As Exception
        End Try
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf
        txtMsg.Text &= vbCrLf

        txtMsg.Text &= "SQLConvert設定↓" & vbCrLf
        If Not IsNothing(Setting) Then
            For i As Integer = 0 To Setting.Length - 1
                txtMsg.Text &= "    <string>" & Setting(i) & "</string>" & vbCrLf
            Next
        End If
        txtMsg.Text &= vbCrLf

        txtMsg.Focus()
        txtMsg.Select(0, 0)
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        'メッセージの本文
        Dim Body As String = ""
        Body &= "日時：" & Now().ToString("yyyy/MM/dd HH:mm:ss") & vbCrLf
        Body &= "Ver ：" & My.Application.Info.Version.ToString & vbCrLf
        Body &= txtMsg.Text
        'MailMessageオブジェクトの作成
        Dim msg As New MailMessage(
            "feedback.sender@mail.example",
            "author@mail.example",
            "作者へ要望・不具合を報告",
            Body)

        ' Adding the handler on every click would run sc_SendCompleted once per click for each
        ' send.
        If sc Is Nothing Then
            'SmtpClientオブジェクトを作成する
            sc = New SmtpClient()
            '送信完了時に呼ばれるイベントハンドラを追加
            AddHandler sc.SendCompleted, New SendCompletedEventHandler(AddressOf sc_SendCompleted)
        End If

        ' The host comes from the application setting SmtpHost (SQLConvert.exe.config).
        sc.Host = My.Settings.SmtpHost
        sc.Port = 587
        sc.DeliveryMethod = SmtpDeliveryMethod.Network
        sc.EnableSsl = True
        sc.Credentials = New NetworkCredential(
            "feedback.sender",
            "YOUR_SMTP_PASSWORD")

        '非同期メッセージの送信
        '2つめの引数に送信が完了した時に受け取れるオブジェクトを渡すことができる
        sc.SendAsync(msg, msg)

        ' The form is hidden, not closed, so sc is not disposed while the send is still running.
        Me.Visible = False
    End Sub

    '送信が完了した時に呼び出されるイベントハンドラ
    Private Sub sc_SendCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        'SendAsyncの2つめの引数で渡したオブジェクトを取得
        Dim msg As MailMessage = CType(e.UserState, MailMessage)

        If e.Cancelled Then
            'キャンセルされた時
            MessageBox.Show(Me, "送信はキャンセルされました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Showing the form again keeps the typed text for a retry.
            Me.Visible = True
            msg.Dispose()
            Return
        End If
        If Not e.Error Is Nothing Then
            'エラーが発生した時
            MessageBox.Show(Me, "送信でエラーが発生しました。" + vbCrLf + vbCrLf + e.Error.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Visible = True
            msg.Dispose()
            Return
        End If

        '送信が成功した時
        MessageBox.Show(Me, "送信しました。", "正常", MessageBoxButtons.OK, MessageBoxIcon.Information)
        msg.Dispose()
        ' Closing raises FormClosed, which disposes sc.
        Me.Close()
    End Sub

    'フォームを閉じた時にSmtpClientを破棄する
    Private Sub Mail_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If sc IsNot Nothing Then sc.Dispose()
    End Sub

End Class
