''' <summary>The start of the program and its error paths.</summary>
Public Class StartTests
    Inherits TestBase

    <Fact>
    Public Sub Start_ShowsTheFieldsOfTheScreenDefinitionWithDefaultsCombosAndKeys()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' The title text is matched only up to the version, so a change of version
                  ' number does not break the test.
                  Assert.StartsWith("商品発注マスタ出力処理(Ver ", Ctl(Of Label)(frm, "lblTITLE").Text)
                  ' Each field name builds two box names, such as txt03店舗From and txt03店舗To; the
                  ' name is passed as the message so a failure shows which field is missing.
                  For Each strField In {"03店舗", "06部門", "07仕入", "08メーカー", "09クラス", "10商品", "16棚番号"}
                      Assert.True(Txt(frm, "txt" & strField & "From").Visible, strField)
                      Assert.True(Txt(frm, "txt" & strField & "To").Visible, strField)
                  Next
                  Assert.False(Txt(frm, "txt01日付From").Visible)
                  Assert.Equal("1", Txt(frm, "txt03店舗From").Text)
                  Assert.Equal("本店", Ctl(Of Label)(frm, "lbl03店舗NmFrom").Text)
                  Assert.Equal("9999", Txt(frm, "txt06部門To").Text)
                  Assert.Equal("9999999999999", Txt(frm, "txt10商品To").Text)
                  Assert.Equal("部門", Ctl(Of Label)(frm, "lbl06部門").Text)
                  Assert.Equal(2, Ctl(Of ComboBox)(frm, "cbo07仕入_F").Items.Count)
                  Dim fp = Panel(frm)
                  ' The panel's flag and caption arrays are read by key number, so key 11 is
                  ' checked as enabled and key 5 as disabled.
                  Assert.True(fp.mcntFPintF_FUNC(11))
                  Assert.False(fp.mcntFPintF_FUNC(5))
                  Assert.Equal("ＣＳＶ", fp.mcntFPstrB_NAME(8))
                  Assert.Equal(Color.PaleTurquoise, fp.mcntFPcolBColor(8))
                  Press(frm, 1)
                  ' Either outcome counts, since closing may dispose the form or only hide it.
                  Assert.True(frm.IsDisposed OrElse Not frm.Visible)
              End Sub)
    End Sub

    ''' <summary>Runs act with the INI file strFile changed by edit, and puts the file back afterwards.</summary>
    Private Sub WithIniChanged(ByVal strFile As String, ByVal edit As Func(Of String, String), ByVal act As Action)
        Dim strPath As String = IO.Path.Combine(strBin, "INI", strFile)
        ' The file is kept as bytes rather than text so that restoring it gives back exactly the
        ' same encoding and content.
        Dim bytOriginal As Byte() = IO.File.ReadAllBytes(strPath)
        Try
            ' A Nothing edit deletes the file instead, which is how a missing file is tested; edit
            ' gets the whole text and returns the new text.
            If edit Is Nothing Then IO.File.Delete(strPath) Else IO.File.WriteAllText(strPath, edit(IO.File.ReadAllText(strPath)))
            RunUi(act)
        Finally
            ' The restore runs in Finally, so a failing act still leaves the shipped INI for the
            ' tests that follow.
            IO.File.WriteAllBytes(strPath, bytOriginal)
        End Try
    End Sub

    <Fact>
    Public Sub Start_StoreUnknownToTheMaster_ShowsTheMessageAndCloses()
        Dim lstMsg As New List(Of String)
        ' Replace changes nothing unless the exact tag text is present, so the edit depends on the
        ' shipped file holding store 1.
        WithIniChanged("初期設定.xml", Function(s) s.Replace("<Xml店舗>1</Xml店舗>", "<Xml店舗>8</Xml店舗>"),
                       Sub()
                           AnswerMessage(lstMsg)
                           Dim frm = OpenScreen()
                           Assert.Equal({"初期設定.xmlの店舗をご確認ください。"}, lstMsg)
                           Assert.False(frm.Visible)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Start_StoreSettingZero_OffersTheWholeStoreRange()
        ' Store 0 makes the store range run from 1 to 99999 instead of a single store.
        WithIniChanged("初期設定.xml", Function(s) s.Replace("<Xml店舗>1</Xml店舗>", "<Xml店舗>0</Xml店舗>"),
                       Sub()
                           Dim frm = OpenScreen()
                           Assert.Equal({"1", "99999"}, {Txt(frm, "txt03店舗From").Text, Txt(frm, "txt03店舗To").Text})
                           Press(frm, 1)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Start_DatabaseUnreachable_ShowsTheMessage()
        Dim lstMsg As New List(Of String)
        WithIniChanged("初期設定.xml", Function(s) s.Replace("Port=3306", "Port=1"),
                       Sub()
                           ' The connection already open in gobjCommDB is closed, so the screen
                           ' cannot go on using it and must connect through the changed port.
                           ModuleField("gobjCommDB").GetValue(Nothing).mcnnMate.Close()
                           AnswerMessage(lstMsg)
                           Dim frm = OpenScreen()
                           Assert.Equal({"データベースに接続できませんでした。強制終了いたします。"}, lstMsg)
                           Assert.False(frm.Visible)
                           '次のテストのため、強制終了フラグを戻す
                           ModuleField("gbln強制終了").SetValue(Nothing, False)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Start_ScreenDefinitionMissing_ShowsMessage90AndCloses()
        Dim lstMsg As New List(Of String)
        ' Passing Nothing deletes the screen definition file for the length of the test.
        WithIniChanged("SYOHN_H_Out.xml", Nothing,
                       Sub()
                           AnswerMessage(lstMsg)
                           Dim frm = OpenScreen()
                           Assert.Equal({"画面定義ファイル（SYOHN_H_Out.xml）を読み込めませんでした。"}, lstMsg)
                           Assert.False(frm.Visible)
                       End Sub)
    End Sub

End Class
