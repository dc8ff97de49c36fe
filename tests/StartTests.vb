''' <summary>J1: the start of the program and its error paths.</summary>
Public Class StartTests
    Inherits TestBase

    <Fact>
    Public Sub Start_ShowsTheFieldsOfTheScreenDefinitionWithDefaultsCombosAndKeys()
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Assert.StartsWith("商品発注マスタ出力処理(Ver ", Ctl(Of Label)(frm, "lblTITLE").Text)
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
                  Assert.True(fp.mcntFPintF_FUNC(11))
                  Assert.False(fp.mcntFPintF_FUNC(5))
                  Assert.Equal("ＣＳＶ", fp.mcntFPstrB_NAME(8))
                  Assert.Equal(Color.PaleTurquoise, fp.mcntFPcolBColor(8))
                  Press(frm, 1)
                  Assert.True(frm.IsDisposed OrElse Not frm.Visible)
              End Sub)
    End Sub

End Class
