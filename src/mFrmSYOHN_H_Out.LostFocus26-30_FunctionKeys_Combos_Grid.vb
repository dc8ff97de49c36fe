' Holds the LostFocus checks for range items 26 to 30, the function-key dispatcher, the wide
' drop-down behaviour of the class and maker combos, the binding of the item combos, and the
' building of the result grid columns. Each LostFocus handler first clears mblnERR_On and records
' the active control in mconCONTROL. If the cancel flag and the field's own error flag are both
' clear, it fills an empty field with a default and returns focus to it. On a To field it also
' compares From with To and shows a message through CntFP when they are reversed. Every handler
' ends by resetting mblnChk_Cancel, so a skip covers a single focus loss. A combo that drops down
' widens leftwards over its code textbox and saves its left edge and width in form fields. It gets
' those back on close or on a committed pick, and a committed pick writes the code and name into
' the textbox and label.
Partial Public Class mFrmSYOHN_H_Out
    Inherits Form

    '''=========================================================================
    '''<summary>項目２６．入荷日付(To)入力後処理</summary>
    '''=========================================================================
    Private Sub txt26入荷日付To_LostFocus(sender As Object, e As EventArgs) Handles txt26入荷日付To.LostFocus

        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        ' The defaulting and the range check are skipped when the textbox already reports an error
        ' through NnsErrValue, not only during help; mblnERR_On then stays False.
        If mblnChk_Cancel = True Or Me.txt26入荷日付To.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt26入荷日付To
                ' In Visual Basic a string compared with Nothing counts as empty, so this branch
                ' catches both a blank field and a null Text.
                If .Text = Nothing Then
                    ' Format with "0000/00/00" puts slashes after the fourth and sixth digits of
                    ' the integer, so 12345678 becomes "1234/56/78".
                    .Text = Format(gintSTART_Date, "0000/00/00")
                    .Focus()
                    ' The field counts as an error even though it was filled automatically;
                    ' execution still goes on to the range check with the new value.
                    mblnERR_On = True
                End If

                '範囲チェック
                If Me.txt26入荷日付From.Text > Me.txt26入荷日付To.Text Then
                    'メッセージ取得
                    With gobjCommDB
                        ' Reached when the From text sorts after the To text. Both fields use the
                        ' same zero-padded slash layout, so the plain string comparison follows
                        ' numeric order. An empty From is never greater, so it passes.
                        If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                            ' The shown message changes only when the lookup returns True;
                            ' otherwise whatever text CntFP already held is displayed again.
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                    End With

                    'マスター用ファンクションキー表示
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Focus goes back to the To field so that the reversed range is corrected
                    ' there.
                    .Focus()
                    mblnERR_On = True
                Else
                    'Ｆキー制御
                    CntFP.mcntFPstrMsg = ""
                    ' Both branches redraw the same master key set; they differ only in the
                    ' message, which is empty here. mblnERR_On may still be True from the
                    ' defaulting step.
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)
                End If
            End With
        End If

        ' The reset runs on every path, including the skipped one, so the next focus loss is
        ' checked normally.
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目２７．発注日付(From)
    ''' </summary>
    Private Sub txt27発注日付From_LostFocus(sender As Object, e As EventArgs) Handles txt27発注日付From.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        ' From fields get defaulting only; the From/To order is checked when the matching To field
        ' loses focus.
        If mblnChk_Cancel = True Or Me.txt27発注日付From.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt27発注日付From
                If .Text = Nothing Then
                    ' Order-date fields use the same start-date default as the arrival-date
                    ' fields, laid out as 0000/00/00.
                    .Text = Format(gintSTART_Date, "0000/00/00")
                    .Focus()
                    mblnERR_On = True
                End If
            End With
        End If
        ' Cleared here as in every handler, so a cancel set before this focus loss does not carry
        ' over to the next field.
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目２７．発注日付(To)
    ''' </summary>
    Private Sub txt27発注日付To_LostFocus(sender As Object, e As EventArgs) Handles txt27発注日付To.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        ' The same pattern as item 26 To, applied to the order-date pair.
        If mblnChk_Cancel = True Or Me.txt27発注日付To.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt27発注日付To
                If .Text = Nothing Then
                    ' The default uses the same start value as the From side, so a pair filled
                    ' entirely by default passes the range check.
                    .Text = Format(gintSTART_Date, "0000/00/00")
                    .Focus()
                    mblnERR_On = True
                End If

                '範囲チェック
                If Me.txt27発注日付From.Text > Me.txt27発注日付To.Text Then
                    'メッセージ取得
                    With gobjCommDB
                        ' Triggered only when the padded From string sorts after the To string.
                        If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                    End With

                    'マスター用ファンクションキー表示
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Focus returns to the To field while the message is shown.
                    .Focus()
                    mblnERR_On = True
                Else
                    'Ｆキー制御
                    CntFP.mcntFPstrMsg = ""
                    ' A valid pair clears the message before the keys are redrawn.
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)
                End If
            End With
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目２８．ダミー１(From)
    ''' </summary>
    Private Sub txt28ダミー1From_LostFocus(sender As Object, e As EventArgs) Handles txt28ダミー1From.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        ' The dummy-item handlers take their defaults from gudt項目Data rather than from the start
        ' date.
        If mblnChk_Cancel = True Or Me.txt28ダミー1From.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt28ダミー1From
                If .Text = Nothing Then
                    ' mlngInitFrom is converted with CStr, so no zero padding or separators are
                    ' added; a value of 5 becomes "5".
                    .Text = CStr(gudt項目Data(C_ダミー1).mlngInitFrom)
                    .Focus()
                    ' Sets the shared error flag after a default fill, as the date handlers do.
                    mblnERR_On = True
                End If
            End With
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目２８．ダミー１(To)
    ''' </summary>
    Private Sub txt28ダミー1To_LostFocus(sender As Object, e As EventArgs) Handles txt28ダミー1To.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        ' The To handler for item 28 also runs a numeric range check after defaulting.
        If mblnChk_Cancel = True Or Me.txt28ダミー1To.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt28ダミー1To
                If .Text = Nothing Then
                    ' The To default comes from mlngInitTo of the same gudt項目Data entry that gave
                    ' the From default.
                    .Text = CStr(gudt項目Data(C_ダミー1).mlngInitTo)
                    .Focus()
                    mblnERR_On = True
                End If

                '範囲チェック
                If Val(Me.txt28ダミー1From.Text) > Val(Me.txt28ダミー1To.Text) Then
                    'メッセージ取得
                    With gobjCommDB
                        ' Val compares these fields as numbers, so From "9" and To "10" pass (9 is
                        ' less than 10), although as strings "9" would sort after "10". Empty text
                        ' evaluates to 0.
                        If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                    End With

                    'マスター用ファンクションキー表示
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Focus returns to the To field so the numeric range can be fixed.
                    .Focus()
                    mblnERR_On = True
                Else
                    'Ｆキー制御
                    CntFP.mcntFPstrMsg = ""
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)
                End If
            End With
        End If

        ' Reset so the cancel state applies to this single focus loss only.
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目２９．ダミー２(From)
    ''' </summary>
    Private Sub txt29ダミー2From_LostFocus(sender As Object, e As EventArgs) Handles txt29ダミー2From.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or Me.txt29ダミー2From.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt29ダミー2From
                If .Text = Nothing Then
                    ' The default is taken from the item-29 entry of gudt項目Data.
                    .Text = CStr(gudt項目Data(C_ダミー2).mlngInitFrom)
                    .Focus()
                    mblnERR_On = True
                End If
            End With
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目２９．ダミー２(To)
    ''' </summary>
    Private Sub txt29ダミー2To_LostFocus(sender As Object, e As EventArgs) Handles txt29ダミー2To.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or Me.txt29ダミー2To.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt29ダミー2To
                If .Text = Nothing Then
                    ' The To default is the item-29 mlngInitTo value as text.
                    .Text = CStr(gudt項目Data(C_ダミー2).mlngInitTo)
                    .Focus()
                    mblnERR_On = True
                End If

                '範囲チェック
                If Val(Me.txt29ダミー2From.Text) > Val(Me.txt29ダミー2To.Text) Then
                    'メッセージ取得
                    With gobjCommDB
                        ' A Val comparison as for item 28; for example From "100" and To "20"
                        ' fails because 100 is greater than 20.
                        If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                    End With

                    'マスター用ファンクションキー表示
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    .Focus()
                    mblnERR_On = True
                Else
                    'Ｆキー制御
                    CntFP.mcntFPstrMsg = ""
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)
                End If
            End With
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目３０．ダミー３(From)
    ''' </summary>
    Private Sub txt30ダミー3From_LostFocus(sender As Object, e As EventArgs) Handles txt30ダミー3From.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or Me.txt30ダミー3From.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt30ダミー3From
                If .Text = Nothing Then
                    ' The default is taken from the item-30 entry of gudt項目Data.
                    .Text = CStr(gudt項目Data(C_ダミー3).mlngInitFrom)
                    .Focus()
                    mblnERR_On = True
                End If
            End With
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' 項目３０．ダミー３(To)
    ''' </summary>
    Private Sub txt30ダミー3To_LostFocus(sender As Object, e As EventArgs) Handles txt30ダミー3To.LostFocus
        'エラーフラグを初期化
        mblnERR_On = False
        'フォーカスのあるコントロールのオブジェクトを取得
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or Me.txt30ダミー3To.NnsErrValue = True Then
            'ヘルプ処理中の場合は何もしない
        Else
            '値が空ならデフォルト値をセットする
            With Me.txt30ダミー3To
                If .Text = Nothing Then
                    ' The item-30 To default comes from mlngInitTo.
                    .Text = CStr(gudt項目Data(C_ダミー3).mlngInitTo)
                    .Focus()
                    mblnERR_On = True
                End If

                '範囲チェック
                If Val(Me.txt30ダミー3From.Text) > Val(Me.txt30ダミー3To.Text) Then
                    'メッセージ取得
                    With gobjCommDB
                        ' Shows the same message number that the other reversed ranges use.
                        If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                            CntFP.mcntFPstrMsg = .mstrMsg_1
                        End If
                    End With

                    'マスター用ファンクションキー表示
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    .Focus()
                    mblnERR_On = True
                Else
                    'Ｆキー制御
                    CntFP.mcntFPstrMsg = ""
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)
                End If
            End With
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' PDFファイル出力
    ''' </summary>
    ''' <returns>0:OK 0以外:キャンセル等</returns>
    Private Function fncPDFFile_Out() As Integer

        'ファイル書き込みオブジェクト
        With gobjCommDB
            'タイトル をセット
            .mstrCSV_Write_Title = Replace(gHeaderTitle, "　", "") & "ＰＤＦ書出し"

            '書き出し先ファイル名, ファイルの種類,フォルダの場所をセット
            .mstrCSV_Write_Path = gstrIniPDF_PATH
            ' Full-width spaces are removed from the header title before the title and program ID
            ' are joined with an underscore and the .PDF extension.
            .mstrCSV_Write_Name = Replace(gHeaderTitle, "　", "") & "_" & gstrPGMID & ".PDF"
            ' The filter string follows the file-dialog pattern of description, then a bar, then a
            ' wildcard.
            .mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
            ' Its value, ".PDF", matches the extension used in the default file name.
            .mstrCSV_Write_Filter_Chk = ".PDF"


            '処理を開始。 保存先ファイル名を取得
            .pfcCSV_Write_Main()

            '戻り値
            Dim intRet As Integer = .mintCSV_Write_Status
            ' Each status value picks a message number: 0 picks 29, 1 picks 21, 2 picks 23 and any
            ' other value picks 20. The master keys are redrawn in every case.
            If intRet = 0 Then
                If .FncGET_MSG(29, 29) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            ElseIf intRet = 1 Then
                If .FncGET_MSG(21, 21) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                'マスター用ファンクションキーの表示

                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            ElseIf intRet = 2 Then
                If .FncGET_MSG(23, 23) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                'マスター用ファンクションキーの表示
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Else
                If .FncGET_MSG(20, 20) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                'マスター用ファンクションキーの表示
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If

            ' The status is returned unchanged; the F-key handler continues to PDF output only
            ' when it is 0.
            Return intRet
        End With

    End Function

    ''' <summary>
    ''' ファンクションボタンが押されたときの処理
    ''' </summary>
    ''' <param name="e">ButtonID</param>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        'プレビュー画面のインスタンスを作成
        Dim frmNew As New mFrmRptPrint

        '帳票印刷クラスのフォームID、プログラムIDを設定
        gcntFP = CntFP
        ' Element 1 of mcntFPintPbar is zeroed, and CntFP is published in gcntFP before any branch
        ' runs.
        gcntFP.mcntFPintPbar(1) = 0
        ' The print key set is displayed for every key pressed, before the Select Case decides
        ' what to do.
        gcntFP.cntsubFP_Disp(e_FNC.PRINT)

        ' e is the ID of the pressed function button, matched against the F constants.
        Select Case e
            '終了
            Case F終了

                ' The connection is closed only when gblnDBOpen says it was opened.
                If gblnDBOpen = True Then gobjCommDB.mcnnMate.Close()
                Me.Close()

                '画面初期化
            Case F中止
                ' Cancel resets the screen and leaves the form open.
                sub画面初期化()

                'プレビュー
            Case F印刷

                'プレビュー画面を表示
                gintPrintType = e_PrintType.Preview
                ' The print type is assigned before ShowDialog, which blocks until the preview
                ' form closes; the form is then disposed.
                frmNew.ShowDialog()
                frmNew.Dispose()

                '印刷
            Case F即印刷

                'プリンターへ印刷
                gintPrintType = e_PrintType.Printer
                ' The same report form is used as for preview, with only gintPrintType changed.
                frmNew.ShowDialog()
                frmNew.Dispose()

                'ＰＤＦ書出し
            Case FＰＤＦ
                ' The report form opens for PDF only when the save step returned status 0; other
                ' statuses have already shown their message inside fncPDFFile_Out.
                If fncPDFFile_Out() = 0 Then
                    ' The raw value 3 is assigned here rather than a named e_PrintType member.
                    gintPrintType = 3
                    frmNew.ShowDialog()
                    frmNew.Dispose()
                End If

                'ＣＳＶ書出し
            Case FＣＳＶ
                ' CSV output is handled entirely by subＣＳＶ書出処理.
                subＣＳＶ書出処理()
                '検索
            Case F検索
                ' The search runs through sub検索処理.
                sub検索処理()
            Case F選択
                subOutData_Set()
                ' mblnOutFlag is raised only after subOutData_Set has returned.
                mblnOutFlag = True
                '設定
            Case F設定
                '設定画面はパスワード確認まで使用不可のため、モードレスで開く
                Dim frm設定 As New FrmSYOHN_H_Out_設定
                ' Show with Me as owner opens the settings form modeless, so this handler returns
                ' at once.
                frm設定.Show(Me)

        End Select

    End Sub

    ''' <summary>
    ''' コンボボックスにセット
    ''' </summary>
    Private Sub subCbo09クラス_FT_Set()
        ' The From combo binds through the form's shared BindingContext.
        With cbo09クラス_F
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With
        With cbo09クラス_T
            ' A separate BindingContext gives the To combo its own position on gdtbClass; without
            ' it, picking in one combo would move the other.
            .BindingContext = New BindingContext()
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With
    End Sub


    ''' <summary>
    ''' The saved left edge and width are form fields shared by both class combos, so they hold the
    ''' values of whichever combo dropped down last.
    ''' </summary>
    Private Sub cbo09クラス_F_DropDown(sender As Object, e As EventArgs) Handles cbo09クラス_F.DropDown
        With cbo09クラス_F
            intSaveClassLeft = .Left
            intSaveClassSize = .Width
            ' The arguments are evaluated before SetBounds runs, so the right edge stays in place.
            ' With Left 200, Width 150 and a textbox at 120, the combo becomes Left 120 and Width
            ' 230, still ending at 350.
            .SetBounds(Me.txt09クラスFrom.Left, .Top, intSaveClassLeft - Me.txt09クラスFrom.Left + .Size.Width, .Height)
            ' The open list shows at most 10 rows before scrolling.
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo09クラス_F_DropDownClose(sender As Object, e As EventArgs) Handles cbo09クラス_F.DropDownClosed
        With cbo09クラス_F
            ' Puts back the left edge and width saved when the list opened.
            .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
            .Refresh()
        End With
        ' Moves focus forward in tab order from the textbox, counting tab stops only, nested
        ' controls included, and wrapping at the end.
        Me.SelectNextControl(txt09クラスFrom, True, True, True, True)
    End Sub

    Private Sub cbo09クラス_F_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo09クラス_F.SelectionChangeCommitted
        Dim drSelect As DataRow

        ' SelectedIndex is used as a row index into gdtbClass, so the combo items must stay in the
        ' table's row order and the index must not be -1.
        drSelect = gdtbClass.Rows(Me.cbo09クラス_F.SelectedIndex)
        With Me.cbo09クラス_F
            ' The bounds are restored here as well when the pick came from the open list, because
            ' focus leaves the combo right after a committed pick.
            If .DroppedDown Then .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
            .Refresh()
        End With
        ' CLng then "####0" drops leading zeros but keeps one digit: a code of 42 shows as "42"
        ' and 0 as "0".
        Me.txt09クラスFrom.Text = Format(CLng(drSelect("CD")), "####0")
        ' The name label is filled from the same row as the code.
        Me.lbl09クラスNmFrom.Text = drSelect("NM").ToString

        ' Focus moves past the textbox, as it does after the list closes.
        Me.SelectNextControl(txt09クラスFrom, True, True, True, True)
    End Sub

    ''' <summary>
    ''' 項目０9．クラス(To)
    ''' </summary>
    Private Sub cbo09クラス_T_DropDown(sender As Object, e As EventArgs) Handles cbo09クラス_T.DropDown
        With cbo09クラス_T
            intSaveClassLeft = .Left
            intSaveClassSize = .Width
            ' Widens the To combo over txt09クラスTo using the same saved-bounds fields as the From
            ' combo.
            .SetBounds(Me.txt09クラスTo.Left, .Top, intSaveClassLeft - Me.txt09クラスTo.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo09クラス_T_DropDownClosed(sender As Object, e As EventArgs) Handles cbo09クラス_T.DropDownClosed
        With cbo09クラス_T
            ' Restores the bounds saved by the most recent class drop-down.
            .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(txt09クラスTo, True, True, True, True)
    End Sub

    Private Sub cbo09クラス_T_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo09クラス_T.SelectionChangeCommitted
        Dim drSelect As DataRow

        ' Rows are indexed by SelectedIndex, as in the From handler.
        drSelect = gdtbClass.Rows(Me.cbo09クラス_T.SelectedIndex)
        With Me.cbo09クラス_T
            ' Bounds are restored here only while the list is still open.
            If .DroppedDown Then .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
            .Refresh()
        End With
        ' CInt is used here, so the code must fit the Integer range or the conversion throws
        ' OverflowException.
        Me.txt09クラスTo.Text = Format(CInt(drSelect("CD")), "####0")
        Me.lbl09クラスNmTo.Text = drSelect("NM").ToString


        Me.SelectNextControl(txt09クラスTo, True, True, True, True)
    End Sub
    ''' <summary>
    ''' コンボボックスデータセット
    ''' </summary>
    Public Sub subコンボボックスデータ設定()
        ' Only items whose flag is C_ON (in use) get their From/To combos bound; the indexes 3 to 9
        ' match items 03 to 09. Each To combo keeps its own position in a BindingContext of its own.
        With gudt項目Data(C_店舗)

            ' The combos are left unbound when the flag is any value other than C_ON.
            If .mintFlag = C_ON Then
                cbo03店舗_F.DataSource = gdtbTenpo
                cbo03店舗_F.DisplayMember = "NM"
                ' The new context is assigned before DataSource, so the To binding is created
                ' apart from the From combo's.
                cbo03店舗_T.BindingContext = New BindingContext()
                cbo03店舗_T.DataSource = gdtbTenpo
                cbo03店舗_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_大分類)
            If .mintFlag = C_ON Then
                cbo04大分類_F.DataSource = gdtbDbnri
                cbo04大分類_F.DisplayMember = "NM"
                cbo04大分類_T.BindingContext = New BindingContext()
                cbo04大分類_T.DataSource = gdtbDbnri
                cbo04大分類_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_分類)
            If .mintFlag = C_ON Then
                cbo05分類_F.DataSource = gdtbBunri
                cbo05分類_F.DisplayMember = "NM"
                cbo05分類_T.BindingContext = New BindingContext()
                cbo05分類_T.DataSource = gdtbBunri
                cbo05分類_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_部門)
            If .mintFlag = C_ON Then
                cbo06部門_F.DataSource = gdtbBumon
                cbo06部門_F.DisplayMember = "NM"
                cbo06部門_T.BindingContext = New BindingContext()
                cbo06部門_T.DataSource = gdtbBumon
                cbo06部門_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_仕入)

            If .mintFlag = C_ON Then
                cbo07仕入_F.DataSource = gdtbSiire
                cbo07仕入_F.DisplayMember = "NM"
                cbo07仕入_T.BindingContext = New BindingContext()
                cbo07仕入_T.DataSource = gdtbSiire
                cbo07仕入_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_メーカー)
            If .mintFlag = C_ON Then
                cbo08メーカー_F.DataSource = gdtbMaker
                cbo08メーカー_F.DisplayMember = "NM"
                cbo08メーカー_T.BindingContext = New BindingContext()
                cbo08メーカー_T.DataSource = gdtbMaker
                cbo08メーカー_T.DisplayMember = "NM"
            End If
        End With

        With gudt項目Data(C_クラス)
            If .mintFlag = C_ON Then
                cbo09クラス_F.DataSource = gdtbClass
                cbo09クラス_F.DisplayMember = "NM"
                cbo09クラス_T.BindingContext = New BindingContext()
                cbo09クラス_T.DataSource = gdtbClass
                cbo09クラス_T.DisplayMember = "NM"
            End If
        End With

    End Sub

    ''' <summary>
    ''' データグリッド編集
    ''' </summary>
    ''' <remarks>③データグリッドを作成する</remarks>
    Private Sub subデータグリッド編集(ByVal blnOver As Boolean)

        Dim intCol As Integer           'カラム
        Dim objTxtColumns As DataGridViewTextBoxColumn
        Dim intColPos As Integer

        ' The grid width is set from blnOver before the columns are rebuilt.
        If blnOver = True Then

            '周囲の枠を入れても画面に収まらない場合は、縮小する
            dgvBody.Width = 770
        Else
            dgvBody.Width = 752
        End If

        'カラムがあるとき一度削除する
        For intCol = (dgvBody.Columns.Count - 1) To 0 Step -1
            ' Columns are removed from the last index down, so each RemoveAt still finds a valid
            ' index.
            dgvBody.Columns.RemoveAt(intCol)
        Next

        intColPos = 0
        objTxtColumns = Nothing

        'レコードセットからレイアウトを作成する
        For intCol = 2 To mbln有効.Length - 1

            ' Only indexes 2 to 9 have a case below; any other enabled index leaves objTxtColumns
            ' as Nothing and adds no column.
            If mbln有効(intCol) = True Then
                Select Case intCol

                    '店舗
                    Case 2
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "TENPO"
                        objTxtColumns.DataPropertyName = "TENPO"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.Automatic
                        objTxtColumns.Width = 50
                        ' The "00000" format pads numeric cells to five digits, so 12 shows as
                        ' "00012".
                        objTxtColumns.DefaultCellStyle.Format = "00000"
                        objTxtColumns.HeaderText = "店舗*"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '商品コード
                    Case 3
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "CD"
                        objTxtColumns.DataPropertyName = "CD"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.Automatic
                        objTxtColumns.Width = 100
                        ' The product code is padded to 13 digits.
                        objTxtColumns.DefaultCellStyle.Format = "0000000000000"
                        objTxtColumns.HeaderText = "商品コード*"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '発注区分
                    Case 4
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "HKUBN"
                        objTxtColumns.DataPropertyName = "HKUBN"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.Automatic
                        objTxtColumns.Width = 100
                        objTxtColumns.DefaultCellStyle.Format = "0"
                        objTxtColumns.HeaderText = "発注区分"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '発注点
                    Case 5
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "HATEN"
                        objTxtColumns.DataPropertyName = "HATEN"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.Automatic
                        objTxtColumns.Width = 100
                        ' A thousands separator is used with no decimals, so 1234 shows as
                        ' "1,234".
                        objTxtColumns.DefaultCellStyle.Format = "#,##0"
                        objTxtColumns.HeaderText = "発注点"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '発注単位
                    Case 6
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "HALOT"
                        objTxtColumns.DataPropertyName = "HALOT"
                        ' From this column on, the columns cannot be sorted; store, code, order
                        ' type and order point sort automatically.
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.NotSortable
                        objTxtColumns.Width = 100
                        ' Two decimals are shown, so 1234.5 shows as "1,234.50".
                        objTxtColumns.DefaultCellStyle.Format = "#,##0.00"
                        objTxtColumns.HeaderText = "発注単位"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '適正在庫
                    Case 7
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "TZAIKO"
                        objTxtColumns.DataPropertyName = "TZAIKO"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.NotSortable
                        objTxtColumns.Width = 100
                        objTxtColumns.DefaultCellStyle.Format = "#,##0.00"
                        objTxtColumns.HeaderText = "適正在庫"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '前回発注日
                    Case 8
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "ZHADATE"
                        objTxtColumns.DataPropertyName = "ZHADATE"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.NotSortable
                        objTxtColumns.Width = 100
                        ' A numeric date such as 12345678 shows as "1234/56/78".
                        objTxtColumns.DefaultCellStyle.Format = "0000/00/00"
                        objTxtColumns.HeaderText = "前回発注日"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        '販売停止日
                    Case 9
                        objTxtColumns = New DataGridViewTextBoxColumn
                        objTxtColumns.Name = "HATDATE"
                        objTxtColumns.DataPropertyName = "HATDATE"
                        objTxtColumns.SortMode = DataGridViewColumnSortMode.NotSortable
                        objTxtColumns.Width = 100
                        objTxtColumns.DefaultCellStyle.Format = "0000/00/00"
                        objTxtColumns.HeaderText = "販売停止日"
                        objTxtColumns.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End Select

                If Not objTxtColumns Is Nothing Then
                    ' Inserting at intColPos keeps the columns in index order with no gaps, even
                    ' when some indexes are switched off.
                    dgvBody.Columns.Insert(intColPos, objTxtColumns)
                    ' The variable is cleared so that a later index with no matching case cannot
                    ' insert the same column object again.
                    objTxtColumns = Nothing
                    intColPos = intColPos + 1
                End If
            End If

        Next

        'データグリッド編集処理済フラグセット
        mblnDataGridSet = True
    End Sub

    ''' <summary>
    ''' コンボボックスにセット
    ''' </summary>
    Private Sub subCbo08メーカー_FT_Set()

        ' The From maker combo uses the form's shared binding context.
        With cbo08メーカー_F
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With

        With cbo08メーカー_T
            ' The To combo gets its own binding context so its position on gdtbMaker is
            ' independent of the From combo.
            .BindingContext = New BindingContext()
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With

    End Sub


    Private Sub cbo08メーカー_F_DropDown(sender As Object, e As EventArgs) Handles cbo08メーカー_F.DropDown
        With cbo08メーカー_F
            ' The maker combos save their bounds in fields separate from those of the class
            ' combos.
            intSaveMakerLeft = .Left
            intSaveMakerSize = .Width
            ' The left edge moves to the textbox and the width grows by the same amount, so the
            ' right edge does not move.
            .SetBounds(Me.txt08メーカーFrom.Left, .Top, intSaveMakerLeft - Me.txt08メーカーFrom.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo08メーカー_F_DropDownClose(sender As Object, e As EventArgs) Handles cbo08メーカー_F.DropDownClosed
        With cbo08メーカー_F
            ' Restores the saved maker-combo bounds.
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With
        ' Moves focus to the next tab stop after txt08メーカーFrom.
        Me.SelectNextControl(txt08メーカーFrom, True, True, True, True)
    End Sub

    Private Sub cbo08メーカー_F_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo08メーカー_F.SelectionChangeCommitted
        Dim drSelect As DataRow

        ' Row lookup by SelectedIndex assumes that the combo items and the gdtbMaker rows are in
        ' the same order.
        drSelect = gdtbMaker.Rows(Me.cbo08メーカー_F.SelectedIndex)
        With Me.cbo08メーカー_F
            If .DroppedDown Then .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            ' The bounds are restored here as well when the pick came from the open list, because
            ' focus leaves the combo right after a committed pick.
            .Refresh()
        End With
        ' The code is shown without leading zeros; a code of 7 appears as "7".
        Me.txt08メーカーFrom.Text = Format(CLng(drSelect("CD")), "####0")
        Me.lbl08メーカーNmFrom.Text = drSelect("NM").ToString

        ' Focus leaves the pair after the code and name are set.
        Me.SelectNextControl(txt08メーカーFrom, True, True, True, True)
    End Sub

    Private Sub cbo08メーカー_T_DropDown(sender As Object, e As EventArgs) Handles cbo08メーカー_T.DropDown
        With cbo08メーカー_T
            intSaveMakerLeft = .Left
            intSaveMakerSize = .Width
            ' Here .Width is used, which gives the same value as .Size.Width.
            .SetBounds(Me.txt08メーカーTo.Left, .Top, intSaveMakerLeft - Me.txt08メーカーTo.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo08メーカー_T_DropDownClosed(sender As Object, e As EventArgs) Handles cbo08メーカー_T.DropDownClosed
        With cbo08メーカー_T
            ' Restores the bounds saved when the To list opened.
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With
        ' Focus moves forward from the To textbox after the list closes.
        Me.SelectNextControl(txt08メーカーTo, True, True, True, True)
    End Sub


End Class
