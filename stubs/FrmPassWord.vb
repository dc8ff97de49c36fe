' Stand-in for the suite's password dialog: one numeric field, OK and cancel.
Namespace FrmPassWord

    Public Class mFrmPassWord
        Inherits Form

        ''' <summary>What was typed; a cancel leaves Integer.MinValue, which no password equals.</summary>
        Public mintPassWord As Integer

        Private ReadOnly txtPassWord As New TextBox()
        Private WithEvents btnOK As New Button()
        Private ReadOnly btnCancel As New Button()

        Public Sub New()
            Me.Text = "パスワード"
            Me.ClientSize = New Size(260, 80)
            Me.StartPosition = FormStartPosition.CenterScreen
            txtPassWord.SetBounds(10, 10, 240, 20)
            txtPassWord.UseSystemPasswordChar = True
            txtPassWord.MaxLength = 9
            btnOK.SetBounds(90, 42, 76, 28)
            btnOK.Text = "OK"
            btnCancel.SetBounds(174, 42, 76, 28)
            btnCancel.Text = "キャンセル"
            btnCancel.DialogResult = DialogResult.Cancel
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            Me.Controls.AddRange(New Control() {txtPassWord, btnOK, btnCancel})
            AddHandler txtPassWord.KeyPress, Sub(s, e) e.Handled = Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar)
        End Sub

        ''' <summary>Asks for the password anew each time.</summary>
        Public Shadows Function ShowDialog() As DialogResult
            mintPassWord = Integer.MinValue
            txtPassWord.Text = ""
            Return MyBase.ShowDialog()
        End Function

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            If txtPassWord.Text = "" OrElse Not IsNumeric(txtPassWord.Text) Then Exit Sub
            mintPassWord = CInt(txtPassWord.Text)
            Me.DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
