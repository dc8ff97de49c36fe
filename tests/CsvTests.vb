''' <summary>F8 writes the search result to a CSV file.</summary>
Public Class CsvTests
    Inherits TestBase

    Private ReadOnly strDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "csv" & Guid.NewGuid().ToString("N"))).FullName

    <Fact>
    Public Sub F8_WritesHeadingTitleAndOneLinePerRow_AndLogs()
        ' The upper-case extension passes either way, because the stub's save-dialog check
        ' upper-cases both the chosen name and the screen's extension string before comparing
        ' them.
        Dim strFile As String = IO.Path.Combine(strDir, "発注.CSV")
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  ' The search runs first because F8 is only enabled once a search has shown rows,
                  ' as Search_F11 asserts.
                  Press(frm, 11)
                  AnswerSave(strFile)
                  Press(frm, 8)
                  ' The panel message is read while the screen is still open, before F1 closes it.
                  Assert.Equal("ＣＳＶ書出し終了しました。", Panel(frm).mcntFPstrMsg)
                  Press(frm, 1)
              End Sub)
        ' The file starts with a title line naming the table and a heading line, followed by one
        ' line per order row.
        Dim lstExpected As New List(Of String) From {"商品発注MF(SYOHN_H)", "店舗,商品コード,発注区分,発注点,発注単位,適正在庫,前回発注日,販売停止日"}
        Using cnn As New MySqlConnection(fncSetting("Xmlオラクル"))
            cnn.Open()
            ' The expected rows are recomputed from the database with the screen's default
            ' conditions. These are the order rows of company 1, store 1, whose product has
            ' DELDATE 0, in store and code order.
            Using rdr = New MySqlCommand("SELECT H.TENPO, H.CD, H.HKUBN, H.HATEN, H.HALOT, H.TZAIKO, H.ZHADATE, H.HATDATE FROM SYOHN_H H JOIN SYOHN Y USING (KAISYA, TENPO, CD) WHERE H.KAISYA = 1 AND H.TENPO = 1 AND Y.DELDATE = 0 ORDER BY H.TENPO, H.CD", cnn).ExecuteReader()
                While rdr.Read()
                    ' Every value, the last included, is followed by a comma, so each data line
                    ' ends in a comma while the two heading lines do not.
                    lstExpected.Add(String.Concat(Enumerable.Range(0, 8).Select(Function(i) rdr(i).ToString() & ",")))
                End While
            End Using
        End Using
        ' The file is read back as Shift_JIS, the encoding pfcCSV_Write_Item writes. Comparing
        ' whole lists also fails on a missing or extra line.
        Assert.Equal(lstExpected, IO.File.ReadAllLines(strFile, Text.Encoding.GetEncoding("Shift_JIS")))
        Dim strLog As String = IO.Path.Combine(strBin, "LOG", Format(Now, "yyyyMMdd") & ".log")
        ' psbログ出力 puts the time and a comma before the text, so only the end of the last log line
        ' is compared. That end holds the program id, the title and the staff number padded to
        ' twelve digits.
        Assert.EndsWith("SYOHN_H_Out,商品マスターcsv出力 ,担当者 : 000000000001", IO.File.ReadAllLines(strLog, Text.Encoding.GetEncoding("Shift_JIS")).Last())
    End Sub

    ''' <summary>
    ''' This runs twice. With no file name the save dialog is cancelled, which gives status 1; with
    ''' a .txt name the extension check fails, which gives status 2. Each case must show its own
    ''' message, trailing space included.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, "ＣＳＶ書込み　キャンセル　されました。 ")>
    <InlineData("発注.txt", "ＣＳＶ書込み　ＣＳＶではありません。 ")>
    Public Sub F8_CancelledOrNotCsv_ShowsItsMessageAndWritesNothing(ByVal strName As String, ByVal strMessage As String)
        Dim lstMsg As New List(Of String)
        RunUi(Sub()
                  Dim frm = OpenScreen()
                  Press(frm, 11)
                  AnswerSave(If(strName Is Nothing, Nothing, IO.Path.Combine(strDir, strName)))
                  ' Message boxes are collected into lstMsg instead of being shown, so the test
                  ' can compare them afterwards.
                  AnswerMessage(lstMsg)
                  Press(frm, 8)
                  Press(frm, 1)
              End Sub)
        Assert.Equal({strMessage}, lstMsg)
        ' Each test gets a new class instance and so a new folder. This makes an empty folder
        ' proof that no file, not even an empty one, was created.
        Assert.Empty(IO.Directory.GetFiles(strDir))
    End Sub

End Class
