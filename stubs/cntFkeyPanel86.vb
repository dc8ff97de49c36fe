' Stand-in for the suite's function-key panel control cntFkeyPanel86: 24 keys shown twelve at a
' time (Shift shows 13 to 24), a message line and a progress bar.
Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits UserControl

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        ''' <summary>The message line.</summary>
        Public mcntFPstrMsg As String = ""
        ''' <summary>(0) the total, (1) how far the work has come.</summary>
        Public mcntFPintPbar(1) As Integer

        ''' <summary>Raised with the key number (1 to 24) when an enabled key is pressed.</summary>
        Public Event cntFkey_Down(ByVal e As Integer)

        Private ReadOnly btnKey(11) As Button
        Private ReadOnly lblMsg As New Label()
        Private ReadOnly pbrWork As New ProgressBar()
        Private mblnShift As Boolean
        Private mfrmParent As Form

        Public Sub New()
            For intI As Integer = 0 To 11
                btnKey(intI) = New Button()
                btnKey(intI).SetBounds(2 + intI * 66, 2, 64, 48)
                btnKey(intI).TabStop = False
                btnKey(intI).Tag = intI + 1
                AddHandler btnKey(intI).Click, AddressOf btnKey_Click
                Me.Controls.Add(btnKey(intI))
            Next
            lblMsg.SetBounds(2, 54, 790, 20)
            lblMsg.BorderStyle = BorderStyle.Fixed3D
            pbrWork.SetBounds(2, 77, 790, 18)
            Me.Controls.Add(lblMsg)
            Me.Controls.Add(pbrWork)
            mcntFP_Init()
        End Sub

        ''' <summary>Every key off and unnamed, message and progress cleared.</summary>
        Public Sub mcntFP_Init()
            For intI As Integer = 0 To 24
                mcntFPintF_FUNC(intI) = False
                mcntFPstrL_NAME(intI) = ""
                mcntFPstrB_NAME(intI) = ""
                mcntFPcolBColor(intI) = SystemColors.Control
                mcntFPcolFColor(intI) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
        End Sub

        ''' <summary>Shows the keys of the current row, the message line and the progress.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Dim intBase As Integer = If(mblnShift, 12, 0)
            For intI As Integer = 0 To 11
                Dim intKey As Integer = intBase + intI + 1
                With btnKey(intI)
                    .Text = mcntFPstrL_NAME(intKey) & vbCrLf & mcntFPstrB_NAME(intKey)
                    .BackColor = mcntFPcolBColor(intKey)
                    .ForeColor = mcntFPcolFColor(intKey)
                    .Enabled = mcntFPintF_FUNC(intKey)
                End With
            Next
            lblMsg.Text = mcntFPstrMsg
            pbrWork.Maximum = Math.Max(1, mcntFPintPbar(0))
            pbrWork.Value = Math.Max(0, Math.Min(mcntFPintPbar(1), pbrWork.Maximum))
            Me.Update()
        End Sub

        ''' <summary>A function key pressed on the keyboard; with Shift down, F1 to F12 are 13 to 24.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey <= 12 AndAlso (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then intKey += 12
            subKey_Down(intKey)
        End Sub

        ' A click on a key of the row shown.
        Private Sub btnKey_Click(ByVal sender As Object, ByVal e As EventArgs)
            subKey_Down(CInt(CType(sender, Button).Tag) + If(mblnShift, 12, 0))
        End Sub

        Private Sub subKey_Down(ByVal intKey As Integer)
            If intKey >= 1 AndAlso intKey <= 24 AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub

        ' The panel follows the Shift key of the form it sits on.
        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If mfrmParent IsNot Nothing Then
                RemoveHandler mfrmParent.KeyDown, AddressOf frmParent_KeyDown
                RemoveHandler mfrmParent.KeyUp, AddressOf frmParent_KeyUp
            End If
            mfrmParent = Me.FindForm()
            If mfrmParent IsNot Nothing Then
                AddHandler mfrmParent.KeyDown, AddressOf frmParent_KeyDown
                AddHandler mfrmParent.KeyUp, AddressOf frmParent_KeyUp
            End If
        End Sub

        ' Shift shows the row of 13 to 24; any key tells whether Shift is still down.
        Private Sub frmParent_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.Shift <> mblnShift Then
                mblnShift = e.Shift
                cntsubFP_Disp(1)
            End If
        End Sub

        Private Sub frmParent_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.ShiftKey Then
                mblnShift = False
                cntsubFP_Disp(1)
            End If
        End Sub
    End Class

End Namespace
