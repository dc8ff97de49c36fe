''' <summary>The settings screen opens from 設定 (Shift+F5) behind the supervisor password.</summary>
Public Class SettingsTests
    Inherits TestBase

    ''' <summary>Presses Shift+F5 (設定) on the main screen and answers the password dialog with strPassWord.</summary>
    Private Function OpenSettings(ByVal frm As Form, ByVal strPassWord As String, Optional ByVal lstMsg As List(Of String) = Nothing) As FrmSYOHN_H_Out_設定
        ' The password answer is queued before the key press because the dialog is modal: the UI
        ' thread stays inside it until UiHelper's timer hands the window to this answer.
        Answer(Sub(f)
                   AllControls(f).OfType(Of TextBox)().Single().Text = strPassWord
                   AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
               End Sub)
        ' This answer is queued second, so it takes the modal window that opens after the password
        ' dialog closes, such as the wrong-password message.
        If lstMsg IsNot Nothing Then AnswerMessage(lstMsg)
        ' The form's own KeyDown gets Shift before the 設定 button is looked up on the panel, as a
        ' real Shift+F5 would.
        KeyDown(frm, Keys.ShiftKey Or Keys.Shift)
        Panel(frm).Controls.OfType(Of Button)().Single(Function(b) b.Text.Contains("設定")).PerformClick()
        Pump(500)
        ' SingleOrDefault gives Nothing when no settings form stays open, which the wrong-password
        ' test asserts, and throws if two are open.
        Return Application.OpenForms.OfType(Of FrmSYOHN_H_Out_設定)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub Settings_RightPassword_ScreenHoldsTheKeyboardAndF1ClosesOnlyIt()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Dim frmSettings = OpenSettings(frm, fncSetting("XmlSuperPassWord"))
                  Assert.True(frmSettings.Enabled)
                  Assert.Same(frmSettings, Form.ActiveForm)
                  Assert.Equal("終了", Panel(frmSettings).mcntFPstrB_NAME(1))
                  ' F1 goes to the form that holds the keyboard, as a key press does.
                  KeyDown(Form.ActiveForm, Keys.F1)
                  Assert.Empty(Application.OpenForms.OfType(Of FrmSYOHN_H_Out_設定)())
                  Assert.Contains(frm, Application.OpenForms.Cast(Of Form)())
                  ' Key 1 closes the main screen, so the shared UI thread starts the next test
                  ' without it.
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Settings_WrongPassword_ShowsTheMessageAndCloses()
        Dim lstMsg As New List(Of String)
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Assert.Null(OpenSettings(frm, "1", lstMsg))
                  Assert.Equal({"パスワードが違います。処理を終了します。"}, lstMsg)
                  ' Shift is released through KeyUp, undoing the KeyDown in OpenSettings, before
                  ' key 1 closes the screen.
                  KeyUp(frm, Keys.ShiftKey)
                  Press(frm, 1)
              End Sub)
    End Sub

End Class
