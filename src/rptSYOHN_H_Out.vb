''' <summary>
''' 商品発注マスタ一覧表：検索結果（gDBTable）と検索条件（gPara基本）を印字します。
''' </summary>
Public Class rptSYOHN_H_Out
    Inherits SectionReport

    ''' <summary>
    ''' Shift_JIS byte counts give the printed width in fncPad: a full-width character is 2 bytes
    ''' and so takes two columns, and a half-width one takes one.
    ''' </summary>
    Private Shared ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    '列ごとの書式（一覧と同じ）。幅は全列 C_列幅 バイト
    Private Shared ReadOnly mdicFormat As New Dictionary(Of String, String) From {
        {"TENPO", "00000"}, {"CD", "0000000000000"}, {"HKUBN", "0"}, {"HATEN", "#,##0"},
        {"HALOT", "#,##0.00"}, {"TZAIKO", "#,##0.00"}, {"ZHADATE", "0000/00/00"}, {"HATDATE", "0000/00/00"}}
    ''' <summary>
    ''' Every heading and detail value is padded to this many bytes so the columns line up; for
    ''' example, 1234 formatted with "#,##0" becomes "1,234" (5 bytes) and gets 9 spaces in front of
    ''' it.
    ''' </summary>
    Private Const C_列幅 As Integer = 14

    ''' <summary>
    ''' Index of the next gDBTable row to print: ReportStart sets it to 0, FetchData compares it
    ''' with the row count, and Detail_Format reads it and then advances it.
    ''' </summary>
    Private mintRow As Integer

    Public Sub New()
        AddHandler PageHeader.Format, AddressOf PageHeader_Format
        AddHandler Detail.Format, AddressOf Detail_Format
        AddHandler PageFooter.Format, AddressOf PageFooter_Format
    End Sub

    Private Sub rptSYOHN_H_Out_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        mintRow = 0
        ' Slot 0 of the progress bar holds the total row count, and FetchData puts the current row
        ' in slot 1.
        gcntFP.mcntFPintPbar(0) = gDBTable.Rows.Count
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs)
        With PageHeader.Lines
            .Add(Space(30) & gHeaderTitle)
            .Add("店舗：" & gstrTenpoNm & Space(4) & "作成日時：" & Format(gintSTART_Date, "0000/00/00") & " " & Format(gintSTART_Time, "00:00:00"))
            .Add("")
            '検索条件
            For intI As Integer = 1 To 30
                ' Only search items flagged C_ON get a condition line, with the item name padded
                ' on the right to 12 bytes.
                If gudt項目Data(intI).mintFlag = C_ON Then
                    .Add(fncPad(gudt項目Data(intI).mstrName, 12, False) & "：" & gPara基本(intI).lngFrom & " ～ " & gPara基本(intI).lngTo)
                End If
            Next
            .Add("")
            Dim strHead As String = ""
            For Each strItem As String In gstr帳票ヘッダ項目Data
                ' Entries named Dummy give no heading; every other entry is right-aligned in a
                ' C_列幅-byte cell, as the detail values are.
                If strItem <> "Dummy" Then strHead &= fncPad(strItem, C_列幅, True)
            Next
            .Add(strHead)
            .Add(New String("-"c, strHead.Length + 20))
        End With
    End Sub

    Private Sub rptSYOHN_H_Out_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs) Handles Me.FetchData
        ' An empty table ends the report at the first fetch. mintRow only moves forward in
        ' Detail_Format, so each fetched record must be formatted before the next fetch.
        eArgs.EOF = (mintRow >= gDBTable.Rows.Count)
        gcntFP.mcntFPintPbar(1) = mintRow
        gcntFP.cntsubFP_Disp(e_FNC.PRINT)
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs)
        Dim strLine As String = ""
        For Each col As DataColumn In gDBTable.Columns
            Dim objValue As Object = gDBTable.Rows(mintRow)(col)
            If mdicFormat.ContainsKey(col.ColumnName) Then
                ' The mapped pattern formats the number's digits; for example, ZHADATE 12345678
                ' with "0000/00/00" prints "1234/56/78".
                strLine &= fncPad(Format(objValue, mdicFormat(col.ColumnName)), C_列幅, True)
            Else
                strLine &= fncPad(objValue.ToString(), C_列幅, True)
            End If
        Next
        Detail.Lines.Add(strLine)
        mintRow += 1
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs)
        PageFooter.Lines.Add("")
        PageFooter.Lines.Add(Space(50) & "- " & Me.PageNumber & " -")
    End Sub

    ''' <summary>Shift_JIS のバイト数で桁をそろえます（全角は２桁）。</summary>
    Private Function fncPad(ByVal strText As String, ByVal intWidth As Integer, ByVal blnRight As Boolean) As String
        ' Math.Max keeps the padding at zero for text wider than the cell; such text is not cut,
        ' so the columns after it shift right. For example, "商品" is 4 bytes, so at width 14 it
        ' gets 10 spaces.
        Dim strSpace As String = Space(Math.Max(0, intWidth - Shift_JIS.GetByteCount(strText)))
        Return If(blnRight, strSpace & strText, strText & strSpace)
    End Function

End Class
