' Code in this part of the form handles four jobs for the SYOHN_H screen: function-key enabling,
' lookups through the shared gFrmMs_Get dialog, CSV export of gDBTable, and building the SQL text
' for master 11. Every From/To text box's double-click goes through subHome_Key_Down, which
' configures and shows the lookup dialog and leaves the chosen code and name in mstrCd and mstrNm.
' Setting mblnChk_Cancel there makes the next subTANTO_Get skip its check once. Export writes a
' heading line, then the title row, then one line per row, and stops at the first failed write.
' subNewSQL_Set clears the SQL fields and builds the SELECT and FROM text, so it must run before
' subEdit_Selection, which appends the joined subquery, WHERE clause and ORDER BY.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Mode 0 disables key 3 and any other mode enables it. Keys 5 to 8 are enabled only while
    ''' mbln有効(0) is False. subFkey_Function then applies the array.
    ''' </summary>
    Private Sub subChangeState(ByVal mode As Integer)
        If mode = 0 Then
            Fkey(F中止) = False
        Else
            Fkey(F中止) = True
        End If

        If mbln有効(0) = False Then
            Fkey(F印刷) = True
            Fkey(F即印刷) = True
            Fkey(FＰＤＦ) = True
            Fkey(FＣＳＶ) = True
        Else
            Fkey(F印刷) = False
            Fkey(F即印刷) = False
            Fkey(FＰＤＦ) = False
            Fkey(FＣＳＶ) = False
        End If
        '共通ファンクション(Function可変)
        Call subFkey_Function()

    End Sub

    ''' <summary>
    ''' Opens the lookup dialog for the item at intTag, using that item's mintHome as the dialog's
    ''' master number. On success it leaves the formatted code in mstrCd, the name in mstrNm,
    ''' mintHomeFlag at 1, and moves focus to the next control.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer)

        Dim intMaster As Integer = gudt項目Data(intTag).mintHome

        ' These are cleared first, so a cancelled lookup, or a master with no format case below,
        ' leaves mstrCd and mstrNm empty.
        mstrCd = ""
        mstrNm = ""
        mintHomeFlag = 0

        With gFrmMs_Get
            Select Case intMaster
                ' For masters 4 and 10, mblnInCond1_Flag is not touched and keeps whatever value
                ' the dialog already held. Only the condition range is preset here.
                Case 4
                    If gudt項目Data(C_店舗).mintFlag = C_ON Then
                        ' With a To box in use, the txt03店舗 range is passed only when the
                        ' txt15レジ番号 From and To texts match. Otherwise the dialog keeps its
                        ' previous range. CLng throws if the 店舗 text is not numeric.
                        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                            If txt15レジ番号From.Text = txt15レジ番号To.Text Then
                                .mlngInCond1_From = CLng(txt03店舗From.Text)
                                .mlngInCond1_To = CLng(txt03店舗To.Text)
                            End If
                        Else
                            ' Without a To box, the From value bounds both ends. For example, From
                            ' "12" gives a range of 12 to 12.
                            .mlngInCond1_From = CLng(txt03店舗From.Text)
                            .mlngInCond1_To = CLng(txt03店舗From.Text)
                        End If
                    End If
                Case 10
                    If gudt項目Data(C_店舗).mintFlag = C_ON Then
                        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                            If txt10商品From.Text = txt10商品To.Text Then
                                .mlngInCond1_From = CLng(txt03店舗From.Text)
                                .mlngInCond1_To = CLng(txt03店舗To.Text)
                            End If
                        Else
                            .mlngInCond1_From = CLng(txt03店舗From.Text)
                            .mlngInCond1_To = CLng(txt03店舗From.Text)
                        End If
                    End If
                ' Any other master gets no first condition at all.
                Case Else
                    .mblnInCond1_Flag = False
                    .mstrInCond1_Name = ""
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 0
            End Select
            ' The second condition is always cleared, whatever the master.
            .mblnInCond2_Flag = False                      'テキストタイプ
            .mstrInCond2_Name = ""                         '項目のコメント
            .mlngInCond2_From = 0                          '項目の初期値From
            .mlngInCond2_To = 0                            '項目の初期値To
            .mintInMaster = intMaster                         'データは
            .mintInKaisya = gintIni会社                     '会社コード

            ' Raising this makes the next subTANTO_Get call skip its check once and then reset the
            ' flag.
            mblnChk_Cancel = True


            ' The height grows to 500 for one condition and to 525 for two. With no condition, the
            ' dialog keeps its current height.
            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            Else

            End If

            ' Modal call: nothing below runs until the dialog closes.
            .ShowDialog()

            If .mblnOutFlag = True Then
                mintHomeFlag = 1
                ' The switch reads mintInMaster back from the dialog after it closes. Masters
                ' without a case, such as 11, still set mintHomeFlag but leave mstrCd empty and
                ' focus where it was.
                Select Case .mintInMaster
                    Case 3
                        ' Every pattern ends in 0, so a code is written with no leading zeros but
                        ' with at least one digit. For example, 42 gives "42" and 0 gives "0". The
                        ' number of # signs only sets the pattern's width.
                        mstrCd = Format(.mlngOutCD, "####0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 4
                        mstrCd = Format(.mlngOutCD, "###0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 5
                        mstrCd = Format(.mlngOutCD, "###0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 6
                        mstrCd = Format(.mlngOutCD, "###0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 7
                        mstrCd = Format(.mlngOutCD, "###0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 8
                        mstrCd = Format(.mlngOutCD, "#####0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 9
                        mstrCd = Format(.mlngOutCD, "########0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 10
                        mstrCd = Format(.mlngOutCD, "############0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 14
                        mstrCd = Format(.mlngOutCD, "####0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 22
                        mstrCd = Format(.mlngOutCD, "############0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case 23
                        mstrCd = Format(.mlngOutCD, "###0")
                        mstrNm = gFrmMs_Get.mstrOutNM
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select
            Else
                ' After a cancelled lookup, the function keys are refreshed only when the lookup
                ' was for item 0.
                If intTag = 0 Then
                    Call subFkey_Function()

                End If

            End If

        End With
    End Sub

    ''' <summary>
    ''' Runs after a code entry. When a lookup has just set mblnChk_Cancel, it does nothing but
    ''' clear that flag. blnCheck True suppresses the call to subTANTO_OK.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        '担当コード取得処理

        mblnERR_On = True

        Dim blnFLG As Boolean
        Dim lngTANTO As Long

        ' Skipped once after subHome_Key_Down, so the value the dialog returned is not re-checked.
        If mblnChk_Cancel = False Then   'コード取得ｷｬﾝｾﾙ時以外
            If blnFLG = True Then       'データがﾋｯﾄした場合
                If blnCheck = False Then
                    Call subTANTO_OK(lngTANTO)
                End If
            Else                        'データがﾋｯﾄしない場合
                ' The message comes from gobjCommDB by number. mblnERR_On stays True, so the error
                ' state remains set.
                With gobjCommDB
                    .FncGET_MSG(87, 87)
                End With
                mblnERR_On = True
            End If
        End If
        ' Always reset, so the skip lasts for one call only.
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Stores the code in the global glngIni担当者, which the CSV export later logs as a 12-digit
    ''' zero-padded value. It clears the error flag and then re-applies the screen's item settings.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        '担当コード取得OKな場合の処理

        glngIni担当者 = lngTANTO
        mblnERR_On = False

        '入力制御処理
        Call sub画面項目セット処理()

    End Sub

    ''' <summary>
    ''' Handles master 11 only. It takes column 0 as the code and column 1 as the name from
    ''' dgvBody's current row, so a row must be selected.
    ''' </summary>
    Private Sub subOutData_Set()
        '参照されたコードのセットを行う
        Select Case mintInMaster
            Case 11
                mblnOutFlag = True
                ' CInt throws if the cell holds a value outside the Integer range, or DBNull.
                mlngOutCD = CInt(dgvBody.CurrentRow.Cells(0).Value)
                mstrOutNM = dgvBody.CurrentRow.Cells(1).Value.ToString()
                ' Only mode 0 closes the form after a pick. In other modes the form stays open,
                ' with mblnOutFlag set for the caller to read.
                If mintInMode = 0 Then
                    Me.Close()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Fills gobjCommDB's save-dialog parameters, runs the dialog, then acts on the status code it
    ''' leaves behind.
    ''' </summary>
    Private Sub subＣＳＶ書出処理()
        'ダイアログへのパラメータセット
        gobjCommDB.mstrCSV_Write_Title = "商品発注マスタＣＳＶ書出し"
        ' A setting of 1 reopens the last folder used. Any other value falls back to the
        ' configured default path.
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If

        gobjCommDB.mstrCSV_Write_Name = "商品発注MF(SYOHN_H).csv"
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"

        gobjCommDB.pfcCSV_Write_Main()

        'キャンセルされた場合は何も実行しない
        Select Case gobjCommDB.mintCSV_Write_Status
            ' Status 0 is the only case that writes the file. 1 is treated as a cancel, 2 as a
            ' file that is not CSV, and any other value as an error.
            Case 0
                CntFP.mcntFPstrMsg = "ＣＳＶ書出し中です。"
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
                '見出し書出し処理
                If fncCSV_Write_Head() Then
                    '項目書出し処理
                    If fncCSV_Write_Item() Then
                        gobjCommDB.psbログ出力(gstrPGMID & ",商品マスターcsv出力 ,担当者 : " & Format(glngIni担当者, "000000000000"))
                        CntFP.mcntFPstrMsg = "ＣＳＶ書出し終了しました。"
                        CntFP.cntsubFP_Disp(e_FNC.MASTER)
                        ' The folder is remembered only after the heading, the title and every row
                        ' were written.
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path
                    End If
                End If
            Case 1
                MsgBox("ＣＳＶ書込み　キャンセル　されました。 ", , "キャンセル")
            Case 2
                MsgBox("ＣＳＶ書込み　ＣＳＶではありません。 ", , "キャンセル")
            Case Else
                MsgBox("ＣＳＶ書込み　エラーが検出されました。 ", , "キャンセル")

        End Select

    End Sub

    ''' <summary>
    ''' Writes the one-line table name first, passing False. Every later write in this export passes
    ''' True. It returns True only if this write and the title write both succeed.
    ''' </summary>
    Private Function fncCSV_Write_Head() As Boolean

        Dim str見出し As String

        str見出し = "商品発注MF(SYOHN_H)" & vbCrLf

        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, False, str見出し) Then
            If fncCSV_Write_Title() Then
                fncCSV_Write_Head = True
            Else
                fncCSV_Write_Head = False
            End If
        Else
            MsgBox("ＣＳＶ書込みでエラーが発生しました")
            fncCSV_Write_Head = False
        End If

    End Function

    ''' <summary>
    ''' Writes the column header defined in mXml画面定義, with every "Dummy," removed. For example,
    ''' "Dummy,A,B" becomes "A,B".
    ''' </summary>
    Private Function fncCSV_Write_Title() As Boolean

        Dim strTitle As String

        strTitle = Replace(Me.mXml画面定義.Xml帳票ヘッダー, "Dummy,", "")

        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strTitle) Then
            fncCSV_Write_Title = True
        Else
            MsgBox("ＣＳＶ書込みでエラーが発生しました")
            fncCSV_Write_Title = False
        End If

    End Function

    ''' <summary>
    ''' Writes each row of gDBTable as one line, with every column's ToString followed by a comma.
    ''' For example, a row of 1, 100 and 0 gives "1,100,0,", and DBNull gives an empty field. An
    ''' empty table writes nothing and returns True.
    ''' </summary>
    Private Function fncCSV_Write_Item() As Boolean

        Dim intColCo As Integer
        Dim strOutBuf As String
        Dim intCo As Integer

        intColCo = gDBTable.Columns.Count
        '印刷処理
        CntFP.mcntFPintPbar(0) = gDBTable.Rows.Count
        CntFP.mcntFPintPbar(1) = 0
        intCo = 0
        fncCSV_Write_Item = True
        For Each drwRow As DataRow In gDBTable.Rows
            intCo += 1             'レコードカウント
            gcntFP.mcntFPintPbar(1) = intCo         'パーセント設定
            gcntFP.cntsubFP_Disp(e_FNC.PRINT) 'パーセント表示

            strOutBuf = ""
            For intCol As Integer = 0 To intColCo - 1
                strOutBuf = strOutBuf & drwRow.Item(intCol).ToString & ","
            Next

            '項目書出し処理
            If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strOutBuf) Then
            Else
                ' The first failed write ends the loop, so any later rows are not written and the
                ' result is False.
                MsgBox("ＣＳＶ書込みでエラーが発生しました")
                fncCSV_Write_Item = False
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' The From and To boxes of each pair open the same lookup. The result lands in mstrCd and
    ''' mstrNm, not directly in the box that was clicked.
    ''' </summary>
    Private Sub txt3店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt03店舗From.DoubleClick

        Call subHome_Key_Down(C_店舗)

    End Sub

    Private Sub txt3店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt03店舗To.DoubleClick

        Call subHome_Key_Down(C_店舗)
    End Sub

    Private Sub txt4大分類From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt04大分類From.DoubleClick

        Call subHome_Key_Down(C_大分類)
    End Sub

    Private Sub txt4大分類To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt04大分類To.DoubleClick

        Call subHome_Key_Down(C_大分類)
    End Sub

    Private Sub txt5分類From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt05分類From.DoubleClick
        Call subHome_Key_Down(C_分類)
    End Sub

    Private Sub txt5分類To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt05分類To.DoubleClick

        Call subHome_Key_Down(C_分類)
    End Sub

    Private Sub txt6部門From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt06部門From.DoubleClick

        Call subHome_Key_Down(C_部門)
    End Sub

    Private Sub txt6部門To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt06部門To.DoubleClick

        Call subHome_Key_Down(C_部門)
    End Sub

    Private Sub txt7仕入From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt07仕入From.DoubleClick

        Call subHome_Key_Down(C_仕入)
    End Sub

    Private Sub txt7仕入To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt07仕入To.DoubleClick

        Call subHome_Key_Down(C_仕入)
    End Sub

    Private Sub txt8メーカーFrom_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt08メーカーFrom.DoubleClick

        Call subHome_Key_Down(C_メーカー)
    End Sub

    Private Sub txt8メーカーTo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt08メーカーTo.DoubleClick

        Call subHome_Key_Down(C_メーカー)
    End Sub

    Private Sub txt9クラスFrom_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt09クラスFrom.DoubleClick

        Call subHome_Key_Down(C_クラス)
    End Sub

    Private Sub txt9クラスTo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt09クラスTo.DoubleClick

        Call subHome_Key_Down(C_クラス)
    End Sub

    Private Sub txt10商品From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt10商品From.DoubleClick

        Call subHome_Key_Down(C_商品)

    End Sub

    Private Sub txt10商品To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt10商品To.DoubleClick
        Call subHome_Key_Down(C_商品)
    End Sub

    Private Sub txt11担当From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt11担当From.DoubleClick

        Call subHome_Key_Down(C_担当)
    End Sub

    Private Sub txt11担当To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt11担当To.DoubleClick
        Call subHome_Key_Down(C_担当)
    End Sub

    Private Sub txt12顧客From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt12顧客From.DoubleClick
        Call subHome_Key_Down(C_顧客)

    End Sub

    Private Sub txt12顧客To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt12顧客To.DoubleClick
        Call subHome_Key_Down(C_顧客)
    End Sub

    Private Sub txt15レジ番号From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt15レジ番号From.DoubleClick

        Call subHome_Key_Down(C_レジ番号)
    End Sub

    Private Sub txt15レジ番号To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt15レジ番号To.DoubleClick

        Call subHome_Key_Down(C_レジ番号)

    End Sub

    Private Sub txt23移動先店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt23移動先店舗From.DoubleClick

        Call subHome_Key_Down(C_移動先店舗)
    End Sub

    Private Sub txt23移動先店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt23移動先店舗To.DoubleClick

        Call subHome_Key_Down(C_移動先店舗)

    End Sub

    ''' <summary>
    ''' Builds the SELECT and FROM text for master 11 only. Any other value leaves mstrSQL,
    ''' mstrSQL_Main and mstrSQL_Where empty.
    ''' </summary>
    Private Sub subNewSQL_Set(ByVal intMaster As Integer)
        '検索ＳＱＬ自動生成処理


        Dim intCount As Integer
        Dim strWork_Main As String
        ' mstrSQL_Where is cleared here as well, so subEdit_Selection must run after this method
        ' to append to a fresh clause.
        mstrSQL = ""
        mstrSQL_Main = ""
        mstrSQL_Where = ""

        Select Case intMaster
            Case 11
                mstrSQL_Main = mstrSQL_Main & "SELECT" & vbCrLf

                ' Indexes 0 and 1 of mbln有効 are not columns and are skipped. Each True flag from 2
                ' to 9 adds one NVL column, so a NULL reads as 0 or 0.0. Flags above 9 add
                ' nothing.
                For intCount = 2 To mbln有効.Length - 1
                    If mbln有効(intCount) = True Then
                        strWork_Main = Nothing

                        Select Case intCount
                            Case 2  'プライマリーキー
                                strWork_Main = "       NVL(S.TENPO,     0) AS TENPO "
                            Case 3  'プライマリーキー
                                strWork_Main = "NVL(S.CD,        0) AS CD "
                            Case 4
                                strWork_Main = "NVL(S.HKUBN,     0) AS HKUBN "
                            Case 5
                                strWork_Main = "NVL(S.HATEN,     0) AS HATEN "
                            Case 6
                                strWork_Main = "NVL(S.HALOT,   0.0) AS HALOT "
                            Case 7
                                strWork_Main = "NVL(S.TZAIKO,  0.0) AS TZAIKO "
                            Case 8
                                strWork_Main = "NVL(S.ZHADATE,   0) AS ZHADATE "
                            Case 9
                                strWork_Main = "NVL(S.HATDATE,   0) AS HATDATE "
                            Case Else
                        End Select
                        ' Comparing a String with Nothing treats Nothing as "", so indexes with no
                        ' column text are skipped.
                        If strWork_Main <> Nothing Then
                            ' "SELECT" plus CRLF is 8 characters, and the shortest column line is
                            ' longer than 15. So the length stays at 15 or less only until the
                            ' first column is added. That first column is written without the
                            ' leading comma, and each later column gets "   , " in front.
                            If mstrSQL_Main.Length > 15 Then
                                mstrSQL_Main = mstrSQL_Main & "   , " & strWork_Main & vbCrLf
                            Else
                                mstrSQL_Main = mstrSQL_Main & strWork_Main & vbCrLf
                            End If
                        End If
                    End If
                Next

                ' The trailing comma leaves FROM open, so subEdit_Selection's derived table Z
                ' becomes the second source.
                mstrSQL_Main = mstrSQL_Main & "  FROM SYOHN_H S , " & vbCrLf

        End Select

    End Sub

    ''' <summary>
    ''' For master 11, appends to mstrSQL_Where a subquery Z of SYOHN rows for the company with
    ''' DELDATE 0. It then joins SYOHN_H to Z on TENPO and CD, and sets the ORDER BY. Errors inside
    ''' are passed over without stopping the method.
    ''' </summary>
    Private Sub subEdit_Selection()
        '選択チェックボックス編集処理


        On Error Resume Next

        Select Case mintInMaster
            Case 11

                mstrSQL_Where = mstrSQL_Where & " ( SELECT  NVL(Y.TENPO, 0) AS YTENPO , NVL(Y.CD ,0 ) AS YCD " & vbCrLf
                mstrSQL_Where = mstrSQL_Where & "     FROM SYOHN Y  WHERE Y.KAISYA = " & gintIni会社 & vbCrLf
                mstrSQL_Where = mstrSQL_Where & "      AND Y.DELDATE = 0 " & vbCrLf
                ' This call sits between the opening of the subquery and its closing ") Z", so any
                ' conditions it appends to mstrSQL_Where land inside the subquery.
                SubSyohn_Where_Add()
                mstrSQL_Where = mstrSQL_Where & "      ) Z" & vbCrLf
                ' The company code is placed into the text as a literal, the same way as inside
                ' the subquery.
                mstrSQL_Where = mstrSQL_Where & "  WHERE S.KAISYA = " & gintIni会社 & vbCrLf
                mstrSQL_Where = mstrSQL_Where & "     AND S.TENPO = Z.YTENPO " & vbCrLf
                mstrSQL_Where = mstrSQL_Where & "     AND S.CD    = Z.YCD    " & vbCrLf
                ' Replaces the order clause outright rather than appending to it, so sorting is by
                ' TENPO and then CD.
                mstrSQL_Order = "  ORDER BY S.TENPO, S.CD"

        End Select

    End Sub
End Class
