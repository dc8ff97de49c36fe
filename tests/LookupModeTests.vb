''' <summary>A calling program opens the screen in lookup mode and gets the chosen row back.</summary>
Public Class LookupModeTests
    Inherits TestBase

    <Fact>
    Public Sub LookupMode_F11ThenF12_HandsBackTheCurrentRowAndLeavesTheCallersConnectionOpen()
        ' The caller's own common DB object is set up here as a calling program would do it and
        ' then handed to the screen, so both use one connection.
        Dim objCommDB As New clsCommDB.mclsCommDB()
        RunUi(Sub()
                  '呼び出し側の開始処理
                  objCommDB.mstrPATH = strBin
                  ' pfc共通開始 must come before pfcDBOpen, because the connection string comes from
                  ' the settings that pfc共通開始 reads.
                  Assert.True(objCommDB.pfc共通開始(Nothing))
                  Assert.True(objCommDB.pfcDBOpen())
                  Dim frm As New mFrmSYOHN_H_Out()
                  frm.CommDB = objCommDB
                  frm.mintInMode = 0
                  frm.mintInKaisya = 1
                  frm.mintInTenpo = 1
                  frm.mintInMaster = 11
                  For intI As Integer = 2 To 9
                      frm.mblnIn有効(intI) = True
                  Next
                  ' The answer is registered before ShowDialog because ShowDialog blocks until the
                  ' screen closes. The lambda then drives the open dialog.
                  Answer(Sub(f)
                             Assert.StartsWith("商品発注マスタ検索（　一覧表示　)(Ver ", Ctl(Of Label)(f, "lblTITLE").Text)
                             ' F12 stays off until a search has filled the grid.
                             Assert.False(Panel(f).mcntFPintF_FUNC(12))
                             Press(f, 11)
                             Dim dgv = Ctl(Of DataGridView)(f, "dgvBody")
                             ' The second row is chosen so that the values handed back must follow
                             ' the current row and not the first one.
                             dgv.CurrentCell = dgv.Rows(1).Cells(0)
                             Press(f, 12)
                         End Sub)
                  frm.ShowDialog()
                  Assert.True(frm.mblnOutFlag)
                  ' The expected row is the second one, in the grid's own order. It is read over a
                  ' separate connection so that the caller's connection is left untouched.
                  Using cmd As New MySqlCommand("SELECT TENPO, CD FROM SYOHN_H H JOIN SYOHN Y USING (KAISYA, TENPO, CD) WHERE H.KAISYA = 1 AND H.TENPO = 1 AND Y.DELDATE = 0 ORDER BY TENPO, CD LIMIT 1 OFFSET 1", New MySqlConnection(fncSetting("Xmlオラクル")))
                      cmd.Connection.Open()
                      Using rdr = cmd.ExecuteReader()
                          rdr.Read()
                          Assert.Equal(CLng(rdr(0)), frm.mlngOutCD)
                          Assert.Equal(rdr(1).ToString(), frm.mstrOutNM)
                      End Using
                      cmd.Connection.Close()
                  End Using
                  ' Closing the screen in lookup mode must leave the caller's connection open, so
                  ' the test closes it itself.
                  Assert.Equal(ConnectionState.Open, objCommDB.mcnnMate.State)
                  objCommDB.mcnnMate.Close()
              End Sub)
    End Sub

End Class
