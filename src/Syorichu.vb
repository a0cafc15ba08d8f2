''' <summary>
''' Form whose button shuts down the whole program at once; FrmName reads and writes the window
''' caption.
''' </summary>
Public Class Syorichu
    Private Sub BtnChudan_Click(sender As Object, e As EventArgs) Handles BtnChudan.Click
        Application.Exit()
        End
    End Sub

    Property FrmName As String
        Get
            Return Me.Text
        End Get
        Set(value As String)
            Me.Text = value
        End Set
    End Property
End Class
