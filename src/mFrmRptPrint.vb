''' <summary>
''' 帳票出力画面：gintPrintType に従い、プレビュー・プリンター・ＰＤＦへ出力します。
''' </summary>
Public Class mFrmRptPrint

    ''' <summary>
    ''' One report per form instance; Load runs it, and Shown prints or exports that same document.
    ''' </summary>
    Private mrptReport As New rptSYOHN_H_Out()

    Private Sub mFrmRptPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        '帳票作成
        mrptReport.Run()
        If gintPrintType = e_PrintType.Preview Then
            viewer.Document = mrptReport.Document
        End If
    End Sub

    Private Sub mFrmRptPrint_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Printer and PDF output wait for Shown, then close the form; a preview matches no case
        ' and stays open in the viewer.
        Select Case gintPrintType
            Case e_PrintType.Printer
                'プリンターへ印刷
                mrptReport.Document.Printer.PrinterName = gstrIniプリンター
                mrptReport.Document.Print(False, False)
                Me.Close()
            Case 3
                'ＰＤＦ書出し
                Dim pdf As New PdfExport()
                pdf.Export(mrptReport.Document, gobjCommDB.mstrCSV_Write_File_Name)
                Me.Close()
        End Select
    End Sub

End Class
