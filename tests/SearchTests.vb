''' <summary>Condition entry, lookups, search, reset, exit and keys.</summary>
Public Class SearchTests
    Inherits TestBase

    Private Const C_MSG16 As String = "開始コードが終了コードより大きくなっています。"

    <Fact>
    Public Sub LeaveBox_BlankGetsItsDefault_CodeShowsItsName_FromAboveToShowsMessage16()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' Leaving the To box blank fills in its default of 9999, and the focus stays on
                  ' that box even though the move asked for 仕入From.
                  Enter(frm, "txt06部門To", "", "txt07仕入From")
                  Assert.Equal("9999", Txt(frm, "txt06部門To").Text)
                  Assert.Same(Txt(frm, "txt06部門To"), frm.ActiveControl)
                  Enter(frm, "txt06部門From", "20", "txt06部門To")
                  ' Code 20 shows its department name.
                  Assert.Equal("菓子", Ctl(Of Label)(frm, "lbl06部門NmFrom").Text)
                  ' A To value below From (10 against 20) shows message 16 and keeps the focus on
                  ' the To box.
                  Enter(frm, "txt06部門To", "10", "txt07仕入From")
                  Assert.Equal(C_MSG16, Panel(frm).mcntFPstrMsg)
                  Assert.Same(Txt(frm, "txt06部門To"), frm.ActiveControl)
                  ' A valid To value clears the message.
                  Enter(frm, "txt06部門To", "30", "txt07仕入From")
                  Assert.Equal("", Panel(frm).mcntFPstrMsg)
                  Assert.Equal("日配", Ctl(Of Label)(frm, "lbl06部門NmTo").Text)
                  ' From 5 with To 12 gives no message, so the check compares numbers. Compared as
                  ' text, "5" would be above "12".
                  Enter(frm, "txt06部門From", "5", "txt06部門To")
                  Enter(frm, "txt06部門To", "12", "txt07仕入From")
                  Assert.Equal("", Panel(frm).mcntFPstrMsg)
                  ' An unknown maker code leaves the name blank and raises no error.
                  Enter(frm, "txt08メーカーFrom", "5", "txt08メーカーTo")
                  Assert.Equal("", Ctl(Of Label)(frm, "lbl08メーカーNmFrom").Text)
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Combo_Pick_FillsCodeAndName_AndTheComboGetsItsSizeBack()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Dim cbo = Ctl(Of ComboBox)(frm, "cbo07仕入_T")
                  Dim intWidth As Integer = cbo.Width
                  Dim intLeft As Integer = cbo.Left
                  ' Setting SelectedIndex from code does not raise SelectionChangeCommitted in
                  ' WinForms, so the protected OnSelectionChangeCommitted is invoked by reflection
                  ' to act as a user's pick.
                  Dim commit = Sub() cbo.GetType().GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(cbo, {EventArgs.Empty})
                  '一覧から選ぶと、一覧を閉じる前に確定が来る
                  cbo.DroppedDown = True
                  Pump(100)
                  ' Opening the list widens the combo.
                  Assert.True(cbo.Width > intWidth)
                  cbo.SelectedIndex = 1
                  commit()
                  Pump(100)
                  ' Index 1 is supplier 200, the second entry of the supplier list.
                  Assert.Equal("200", Txt(frm, "txt07仕入To").Text)
                  Assert.Equal("関西物産", Ctl(Of Label)(frm, "lbl07仕入NmTo").Text)
                  ' Committing while the list is open gives the combo its width back.
                  Assert.Equal(intWidth, cbo.Width)
                  cbo.DroppedDown = False
                  '開始側の一覧を開いた後、閉じたままの変更（Windows では矢印キー）の確定は位置を変えない
                  Dim cboFrom = Ctl(Of ComboBox)(frm, "cbo07仕入_F")
                  cboFrom.DroppedDown = True
                  Pump(100)
                  cboFrom.DroppedDown = False
                  Pump(100)
                  ' Index 0 is supplier 100. This commit comes after the other combo's list has
                  ' been opened and closed, and it must not move or resize this combo.
                  cbo.SelectedIndex = 0
                  commit()
                  Pump(100)
                  Assert.Equal({intLeft, intWidth}, {cbo.Left, cbo.Width})
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Lookup_HomePickFillsCodeAndName_LabelClickCancelLeavesThem()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Dim lstRows As New List(Of String)
                  Answer(Sub(f)
                             ' The lookup dialog holds a single grid. Its rows are recorded, the
                             ' second row is made current and the dialog's accept button is
                             ' pressed.
                             Dim dgv = AllControls(f).OfType(Of DataGridView)().Single()
                             lstRows.AddRange(dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value & " " & r.Cells(1).Value)))
                             dgv.CurrentCell = dgv.Rows(1).Cells(0)
                             f.AcceptButton.PerformClick()
                         End Sub)
                  ' Pump lets the focus settle before Home, which opens the lookup for the focused
                  ' code box.
                  Txt(frm, "txt07仕入From").Focus()
                  Pump(50)
                  KeyDown(frm, Keys.Home)
                  Assert.Equal({"100 東日本食品卸", "200 関西物産"}, lstRows)
                  Assert.Equal("200", Txt(frm, "txt07仕入From").Text)
                  Assert.Equal("関西物産", Ctl(Of Label)(frm, "lbl07仕入NmFrom").Text)

                  '終了が開始より小さいまま検索を開いて取り消しても、範囲チェックはしない
                  Txt(frm, "txt07仕入To").Text = "100"
                  Txt(frm, "txt07仕入To").Focus()
                  Pump(50)
                  Dim strMsgOpen As String = Nothing
                  Answer(Sub(f)
                             ' The message is read while the lookup is open. It must be empty, so
                             ' opening the lookup did not run the range check.
                             strMsgOpen = Panel(frm).mcntFPstrMsg
                             f.CancelButton.PerformClick()
                         End Sub)
                  KeyDown(frm, Keys.Home)
                  Assert.Equal("", strMsgOpen)

                  ' The maker label's click also opens a lookup. Label has no PerformClick, so the
                  ' protected OnClick is invoked; cancelling leaves code 0 and a blank name.
                  Answer(Sub(f) f.CancelButton.PerformClick())
                  Dim lbl = Ctl(Of Label)(frm, "lbl08メーカー")
                  lbl.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lbl, {EventArgs.Empty})
                  Pump()
                  Assert.Equal("0", Txt(frm, "txt08メーカーFrom").Text)
                  Assert.Equal("", Ctl(Of Label)(frm, "lbl08メーカーNmFrom").Text)
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Copy_EnterInAFromBox_CopiesItToTheToBox()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' Enter in a From box copies its value into the matching To box.
                  Txt(frm, "txt08メーカーFrom").Text = "1002"
                  KeyDown(Txt(frm, "txt08メーカーFrom"), Keys.Enter)
                  Assert.Equal("1002", Txt(frm, "txt08メーカーTo").Text)
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Search_F11_ShowsTheOrderRowsOfTheUndeletedProductsOfTheStore()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Press(frm, 11)
                  Assert.True(Ctl(Of DataGridView)(frm, "dgvBody").Visible)
                  ' Each grid row reads as store:code. Store 1 has five order rows whose product
                  ' is not deleted.
                  Assert.Equal({"1:4901000000101", "1:4901000000102", "1:4901000000201", "1:4901000000202", "1:4901000000301"}, GridRows(frm))
                  ' F8 is enabled once rows are shown.
                  Assert.True(Panel(frm).mcntFPintF_FUNC(8))
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Search_EachConditionNarrowsByRangeOrSingleValue()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' F3 resets the screen before each search so that conditions do not carry over.
                  ' The function returns the number of rows.
                  Dim search = Function(strPairs As String()) As Integer
                                   Press(frm, 3)
                                   SetConditions(frm, strPairs)
                                   Press(frm, 11)
                                   Return GridRows(frm).Count
                               End Function
                  ' Stores 1 and 2 together give 7 rows, 2 more than store 1 alone.
                  Assert.Equal(7, search({"txt03店舗From", "1", "txt03店舗To", "2"}))
                  Assert.Equal(2, search({"txt06部門From", "20", "txt06部門To", "20"}))
                  ' The range 150 to 250 takes only supplier 200.
                  Assert.Equal(2, search({"txt07仕入From", "150", "txt07仕入To", "250"}))
                  Assert.Equal(3, search({"txt08メーカーFrom", "1001", "txt08メーカーTo", "1001"}))
                  Assert.Equal(2, search({"txt09クラスFrom", "2", "txt09クラスTo", "2"}))
                  Assert.Equal(1, search({"txt10商品From", "4901000000301", "txt10商品To", "4901000000301"}))
                  Assert.Equal(2, search({"txt16棚番号From", "200", "txt16棚番号To", "299"}))
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Search_NoRows_ShowsMessage15AndFocusesTheStore()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Dim lstMsg As New List(Of String)
                  AnswerMessage(lstMsg)
                  SetConditions(frm, "txt06部門From", "25", "txt06部門To", "25")
                  Press(frm, 11)
                  ' A search with no rows shows message 15 and moves the focus to the store From
                  ' box.
                  Assert.Equal({"該当するデータがありません。"}, lstMsg)
                  Assert.Same(Txt(frm, "txt03店舗From"), frm.ActiveControl)
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub Search_1000RowsOrMore_WarningAnsweredNo_ResetsTheScreen()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Dim lstMsg As New List(Of String)
                  AnswerMessage(lstMsg, "No")
                  SetConditions(frm, "txt03店舗From", "9", "txt03店舗To", "9")
                  Press(frm, 11)
                  ' The row count in the warning is padded to seven digits, so 1000 reads 0001000.
                  Assert.Equal("検索結果が１０００件以上あります。" & vbCrLf & "該当件数は 0001000 件です。" & vbCrLf & "表示に時間がかかる場合があります。" & vbCrLf & "表示してよろしいですか？", lstMsg.Single())
                  ' Answering No resets the screen: the grid is hidden and store From goes back
                  ' from 9 to 1.
                  Assert.False(Ctl(Of DataGridView)(frm, "dgvBody").Visible)
                  Assert.Equal("1", Txt(frm, "txt03店舗From").Text)
                  Press(frm, 1)
              End Sub)
    End Sub

    <Fact>
    Public Sub F3_ResetsTheScreen_F1_ClosesItAndItsConnection()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  SetConditions(frm, "txt06部門From", "20")
                  Press(frm, 11)
                  Press(frm, 3)
                  Assert.False(Ctl(Of DataGridView)(frm, "dgvBody").Visible)
                  ' The reset puts From back to 0 and turns F5 off again.
                  Assert.Equal("0", Txt(frm, "txt06部門From").Text)
                  Assert.False(Panel(frm).mcntFPintF_FUNC(5))
                  Press(frm, 1)
                  Assert.False(frm.Visible)
                  ' Closing a screen it opened itself closes the module's connection, unlike
                  ' lookup mode, where the caller's connection stays open.
                  Assert.Equal(ConnectionState.Closed, ModuleField("gobjCommDB").GetValue(Nothing).mcnnMate.State)
              End Sub)
    End Sub

    <Fact>
    Public Sub Keys_UpDownMoveTheFocus_PageUpGoesToTheFirstBox_ShiftShowsTheSecondRow()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Txt(frm, "txt07仕入From").Focus()
                  Pump(50)
                  KeyDown(frm, Keys.Down)
                  Assert.Same(Txt(frm, "txt07仕入To"), frm.ActiveControl)
                  KeyDown(frm, Keys.Up)
                  Assert.Same(Txt(frm, "txt07仕入From"), frm.ActiveControl)
                  ' PageUp moves the focus to the department From box.
                  KeyDown(frm, Keys.PageUp)
                  Assert.Same(Txt(frm, "txt06部門From"), frm.ActiveControl)
                  Dim btnFirst = Panel(frm).Controls.OfType(Of Button)().First()
                  ' With Shift down the panel shows keys 13 to 24, so the first button carries key
                  ' 13's label. Releasing ShiftKey brings back the row of keys 1 to 12, whose
                  ' first key is the one that closes the screen.
                  KeyDown(frm, Keys.ShiftKey Or Keys.Shift)
                  Assert.Contains("担当者", btnFirst.Text)
                  KeyUp(frm, Keys.ShiftKey)
                  Assert.Contains("終了", btnFirst.Text)
                  Press(frm, 1)
              End Sub)
    End Sub

End Class
