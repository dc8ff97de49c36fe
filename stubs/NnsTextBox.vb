' Stand-in for the suite's NnsTextBox control: a TextBox whose input limit is counted in
' Shift_JIS bytes (a full-width character takes two).
Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        Private Shared ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        ''' <summary>Most Shift_JIS bytes the box takes; 0 sets no limit.</summary>
        Public Property NnsMaxByte() As Integer

        ''' <summary>True while the text is longer than NnsMaxByte allows.</summary>
        Public ReadOnly Property NnsErrValue() As Boolean
            Get
                Return NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(Me.Text) > NnsMaxByte
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If NnsMaxByte > 0 AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim strNew As String = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength).Insert(Me.SelectionStart, e.KeyChar)
                If Shift_JIS.GetByteCount(strNew) > NnsMaxByte Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub
    End Class

End Namespace
