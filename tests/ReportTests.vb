''' <summary>F5 preview, F6 print and F7 PDF of the report.</summary>
Public Class ReportTests
    Inherits TestBase

    ''' <summary>Asserts that a report's text holds the title, the conditions, the headings and the rows.</summary>
    Private Sub AssertReport(ByVal strText As String, ByVal strStore As String, ByVal lstCodes As IEnumerable(Of String))
        ' Regular expressions with \s+ are used because spacing differs between the preview text,
        ' the printer file and pdftotext output.
        Assert.Contains("商品発注マスタ一覧表", strText)
        Assert.Contains("店舗：" & strStore, strText)
        Assert.Matches("部門\s+：0 ～ 9999", strText)
        Assert.Matches("店舗\s+商品コード\s+発注区分\s+発注点\s+発注単位\s+適正在庫\s+前回発注日\s+販売停止日", strText)
        For Each strCode In lstCodes
            ' The test data gives every row the same values: order kind 1, 12.50, 30.25 and a
            ' fixed order date, with the last date column printed as 0000/00/00. The store is
            ' printed as five digits.
            Assert.Matches("\d{5}\s+" & strCode & "\s+1\s+\d+\s+12\.50\s+30\.25\s+2026/12/01\s+0000/00/00", strText)
        Next
        ' Page one's footer reads "- 1 -".
        Assert.Contains("- 1 -", strText)
    End Sub

    <Fact>
    Public Sub F5_PreviewShowsTheReport()
        Dim strShown As String = Nothing
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Press(frm, 11)
                  Answer(Sub(f)
                             ' Single fails unless the preview holds exactly one TextBox. Closing
                             ' the preview ends its modal loop so that the F5 press returns.
                             strShown = AllControls(f).OfType(Of TextBox)().Single().Text
                             f.Close()
                         End Sub)
                  Press(frm, 5)
                  Press(frm, 1)
              End Sub)
        AssertReport(strShown, "本店", {"4901000000101", "4901000000102", "4901000000201", "4901000000202", "4901000000301"})
    End Sub

    <Fact>
    Public Sub F6_PrintsEveryPageToThePrinter_After1000RowsAreAccepted()
        ' The folder is deleted first so that Single below finds only this run's printer file.
        Dim strFolder As String = IO.Path.Combine(strBin, "PRINTER")
        If IO.Directory.Exists(strFolder) Then IO.Directory.Delete(strFolder, True)
        Dim lstMsg As New List(Of String)
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' Answering Yes to the warning about 1000 or more rows lets the grid fill,
                  ' unlike the No case in SearchTests.
                  AnswerMessage(lstMsg, "Yes")
                  SetConditions(frm, "txt03店舗From", "9", "txt03店舗To", "9")
                  Press(frm, 11)
                  Assert.Equal(1000, GridRows(frm).Count)
                  Press(frm, 6)
                  Press(frm, 1)
              End Sub)
        Dim strFile As String = IO.Directory.GetFiles(strFolder).Single()
        Assert.StartsWith("PRINTER01_", IO.Path.GetFileName(strFile))
        ' Pages are split on form feeds. With 20 pages, for example, the last page's footer must
        ' read "- 20 -", so the numbering reaches the page count.
        Dim strPages() As String = IO.File.ReadAllText(strFile).Split(ControlChars.FormFeed)
        Assert.True(strPages.Length > 1)
        Assert.Contains("- " & strPages.Length & " -", strPages.Last())
        ' Page one alone must carry the title, the conditions, the headings and the first code.
        AssertReport(strPages(0), "大量店", {"4902000000001"})
        ' The joined pages must hold all 1000 codes, 4902000000001 through 4902000001000.
        AssertReport(String.Join("", strPages), "大量店", Enumerable.Range(1, 1000).Select(Function(i) (4902000000000L + i).ToString()))
    End Sub

    <Fact>
    Public Sub F7_WritesThePdfOfTheReport()
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".PDF")
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Press(frm, 11)
                  AnswerSave(strFile)
                  Press(frm, 7)
                  Assert.Equal("ＰＤＦ書出し中です。", Panel(frm).mcntFPstrMsg)
                  Press(frm, 1)
              End Sub)
        ' pdftotext -layout keeps the columns on one line and writes to standard output when given
        ' "-". The output is read to the end before WaitForExit so that a full pipe cannot stall
        ' the process.
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & strFile & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False, .StandardOutputEncoding = Text.Encoding.UTF8}
        Dim strText As String
        Using proc = Process.Start(psi)
            strText = proc.StandardOutput.ReadToEnd()
            proc.WaitForExit()
        End Using
        AssertReport(strText, "本店", {"4901000000101", "4901000000301"})
    End Sub

    <Fact>
    Public Sub F7_Cancelled_ShowsMessage21AndWritesNoPdf()
        Dim strStale As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".PDF")
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Press(frm, 11)
                  '前回の出力先が残っていても書き出さない
                  ModuleField("gobjCommDB").GetValue(Nothing).mstrCSV_Write_File_Name = strStale
                  AnswerSave(Nothing)
                  Press(frm, 7)
                  Assert.Equal("ＰＤＦ書出しがキャンセルされました。", Panel(frm).mcntFPstrMsg)
                  Press(frm, 1)
              End Sub)
        ' The missing file shows the cancel did not reuse the stale name.
        Assert.False(IO.File.Exists(strStale))
    End Sub

End Class
