' Checks the from/to search boxes on this form each time one loses focus. It restores a chosen
' code, fills empty boxes with defaults, looks up names, and warns when a start value is greater
' than its end value. All handlers share form-level state: mblnERR_On is cleared on entry and set
' whenever focus is sent back, mconCONTROL records Me.ActiveControl, and mblnChk_Cancel skips the
' checks for one event and is cleared on exit. When mintHomeFlag is 1, the register and
' destination-store boxes take the code and name held in mstrCd and mstrNm, with no checks, for
' one event. Every warning goes through the single shared CntFP message, with its text taken from
' gobjCommDB.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

#Region "イベント"

    '---------------------------------------------------------------------------
    '　機能：レジ番号（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt15レジ番号To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt15レジ番号To.LostFocus
        Dim Tenpo_Cd As Integer
        Dim Regi_Cd As Integer
        ' MF_RegmfKey(1) has two elements, index 0 and 1, which hold the store code and register
        ' code passed together to gdtbRegmf.Rows.Find as one composite key.
        Dim MF_RegmfKey(1) As Object


        ' Cleared first so that only a failure found during this event leaves it set; every branch
        ' that sends focus back sets it to True again.
        mblnERR_On = False                              'エラーオンフラグセット
        ' Kept in a form-level field rather than a local, so other members can read which control
        ' Me.ActiveControl reported when this box lost focus.
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        ' When mintHomeFlag is 1, the code and name held in mstrCd and mstrNm are written back
        ' without any checks, and the flag is reset to 0, so this restore applies to one LostFocus
        ' only.
        If mintHomeFlag = 1 Then
            Me.txt15レジ番号To.Text = mstrCd
            Me.lbl15レジ番号NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            'キャンセルオン？
            '未入力（必須入力）
            If mblnChk_Cancel = True Or Me.txt15レジ番号To.NnsErrValue Then

            ElseIf Me.txt15レジ番号To.Text = Nothing Then

                ' An empty end box gets the configured register end default. The range check
                ' further down is still reached, so it compares the start value against this
                ' filled default.
                Me.txt15レジ番号To.Text = CStr(gudt項目Data(C_レジ番号).mlngInitTo)

                ' Focus is sent back so the user sees the filled value; mblnERR_On stays True
                ' until the next LostFocus handler clears it on entry.
                Me.txt15レジ番号To.Focus()
                mblnERR_On = True

                'ベリファイ機能を使用しない場合
            ElseIf gudt項目Data(C_店舗).mintFlag = C_ON Then
                ' The name lookup runs only when the store item's mintFlag equals C_ON; otherwise
                ' the register name label is left as it was.
                Dim wdRow As Data.DataRow
                ' When mintToTxtFlag is 1, a name is looked up only if the start and end store
                ' boxes hold the same text, because the key below takes one store code; otherwise
                ' the label is blanked.
                If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then

                    If Me.txt03店舗From.Text = Me.txt03店舗To.Text Then

                        ' Mid$ keeps at most the first five characters and CInt converts them,
                        ' e.g. "00123" becomes 123. Text that is not numeric makes CInt throw
                        ' InvalidCastException, which this handler does not catch.
                        Tenpo_Cd = CInt(Mid$(Me.txt03店舗From.Text, 1, 5))
                        ' At most the first four characters of the register code are used, e.g.
                        ' "0012" becomes 12.
                        Regi_Cd = CInt(Mid$(Me.txt15レジ番号To.Text, 1, 4))
                        MF_RegmfKey(0) = Tenpo_Cd
                        MF_RegmfKey(1) = Regi_Cd
                        ' Rows.Find with an object array matches the values, in order, against the
                        ' table's primary key columns, so gdtbRegmf must be keyed on store and
                        ' then register; it returns Nothing when no row matches.
                        wdRow = gdtbRegmf.Rows.Find(MF_RegmfKey)

                        ' A code with no master row blanks the name instead of leaving a name from
                        ' an earlier code.
                        If wdRow Is Nothing Then
                            Me.lbl15レジ番号NmTo.Text = ""
                            'マスター存在チェック
                            If Me.txt15レジ番号To.Text = "9999" Then
                                Me.lbl15レジ番号NmTo.Text = ""
                            End If

                        Else
                            ' Shows the NM column of the matched master row.
                            Me.lbl15レジ番号NmTo.Text = wdRow.Item("NM").ToString
                        End If
                    Else
                        ' Differing start and end stores give no single key, so no name is shown.
                        Me.lbl15レジ番号NmTo.Text = ""
                    End If
                Else
                    ' In this case the start store code alone supplies the store part of the key,
                    ' with no comparison against the end store box.
                    Tenpo_Cd = CInt(Mid$(Me.txt03店舗From.Text, 1, 5))
                    Regi_Cd = CInt(Mid$(Me.txt15レジ番号To.Text, 1, 4))
                    MF_RegmfKey(0) = Tenpo_Cd
                    MF_RegmfKey(1) = Regi_Cd
                    ' Same two-part lookup as above, so the same primary key rule on gdtbRegmf
                    ' applies.
                    wdRow = gdtbRegmf.Rows.Find(MF_RegmfKey)

                    If wdRow Is Nothing Then
                        Me.lbl15レジ番号NmTo.Text = ""
                        'マスター存在チェック
                        If Me.txt15レジ番号To.Text = "9999" Then
                            Me.lbl15レジ番号NmTo.Text = ""
                        End If

                    Else
                        Me.lbl15レジ番号NmTo.Text = wdRow.Item("NM").ToString
                    End If
                End If
            End If
        End If
        '開始CD＞終了CDのとき
        'ワーニングメッセージ
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt15レジ番号From.Text) > Val(Me.txt15レジ番号To.Text) Then

            ' Reached on every path but cancel, including input error and home flag, because the
            ' check sits outside the If above. The codes are compared as numbers, so "200" is less
            ' than "1000".
            With gobjCommDB
                ' If FncGET_MSG returns False, mcntFPstrMsg keeps whatever text it held before,
                ' but the display is refreshed below all the same.
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(e_FNC.MASTER)

                ' Focus goes back to the end box. For example, start "12" and end "5" give 12 > 5
                ' and land here.
                Me.txt15レジ番号To.Focus()

                mblnERR_On = True                       'エラーオンフラグセット
            End With

        Else
            '   メッセージを消す
            CntFP.mcntFPstrMsg = ""
            ' An empty start box gives Val 0, so against any end value of 0 or more it lands here
            ' and clears the message.
            CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        ' Reset on every path, so a cancel skips the checks for exactly one LostFocus event.
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：棚番号（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt16棚番号From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt16棚番号From.LostFocus
        ' Start handlers like this one never compare against the end box; the order of a range is
        ' checked only when its end box loses focus.
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt16棚番号From.NnsErrValue Then

        ElseIf Me.txt16棚番号From.Text = Nothing Then

            ' The default is written without padding, e.g. 5 becomes "5".
            Me.txt16棚番号From.Text = CStr(gudt項目Data(C_棚番号).mlngInitFrom)

            ' Focus returns to the box that was just filled, so the user can accept or change the
            ' default before moving on.
            Me.txt16棚番号From.Focus()
            mblnERR_On = True
        End If
        ' When the box holds text and reports no input error, the value is accepted as typed and
        ' nothing else changes.
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：棚番号（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt16棚番号To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt16棚番号To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt16棚番号To.NnsErrValue Then

        Else
            ' Unlike the register end handler, the range check here sits inside the Else, so it is
            ' skipped when the box reports an input error as well as on cancel.
            If Me.txt16棚番号To.Text = Nothing Then

                ' The default is filled before the comparison below. For example, if the end
                ' default were 9999, a start of "30" would pass.
                Me.txt16棚番号To.Text = CStr(gudt項目Data(C_棚番号).mlngInitTo)

                Me.txt16棚番号To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt16棚番号From.Text) > Val(Me.txt16棚番号To.Text) Then

                ' Same numeric comparison as the register range.
                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt16棚番号To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else
                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                ' Clearing on a valid order also removes a warning left by an earlier failed check
                ' on any range, because every range writes the same CntFP message.
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：端末番号（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt17端末番号From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt17端末番号From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt17端末番号From.NnsErrValue Then

        ElseIf Me.txt17端末番号From.Text = Nothing Then

            ' CStr writes the numeric default as plain digits, so the box is no longer empty the
            ' next time it is checked.
            Me.txt17端末番号From.Text = CStr(gudt項目Data(C_端末番号).mlngInitFrom)

            Me.txt17端末番号From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：端末番号（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt17端末番号To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt17端末番号To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt17端末番号To.NnsErrValue Then

        Else
            If Me.txt17端末番号To.Text = Nothing Then

                ' Filled before the comparison, so an empty end box is judged by its default
                ' rather than as 0.
                Me.txt17端末番号To.Text = CStr(gudt項目Data(C_端末番号).mlngInitTo)

                Me.txt17端末番号To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt17端末番号From.Text) > Val(Me.txt17端末番号To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Focus is always sent to the end box, never the start box, no matter which of
                    ' the two the user typed last.
                    Me.txt17端末番号To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：区分（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt18区分From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt18区分From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt18区分From.NnsErrValue Then

        ElseIf Me.txt18区分From.Text = Nothing Then

            ' Same empty-to-default rule as the other start boxes, using mlngInitFrom of the C_区分
            ' item.
            Me.txt18区分From.Text = CStr(gudt項目Data(C_区分).mlngInitFrom)

            Me.txt18区分From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：区分（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt18区分To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt18区分To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt18区分To.NnsErrValue Then

        Else
            If Me.txt18区分To.Text = Nothing Then

                Me.txt18区分To.Text = CStr(gudt項目Data(C_区分).mlngInitTo)

                Me.txt18区分To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt18区分From.Text) > Val(Me.txt18区分To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt18区分To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：振替区分（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt19振替区分From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt19振替区分From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt19振替区分From.NnsErrValue Then

        ElseIf Me.txt19振替区分From.Text = Nothing Then

            ' The C_振替区分 start default is used here; no name lookup or range check follows for
            ' this box.
            Me.txt19振替区分From.Text = CStr(gudt項目Data(C_振替区分).mlngInitFrom)

            Me.txt19振替区分From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：振替区分（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt19振替区分To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt19振替区分To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt19振替区分To.NnsErrValue Then

        Else
            If Me.txt19振替区分To.Text = Nothing Then

                Me.txt19振替区分To.Text = CStr(gudt項目Data(C_振替区分).mlngInitTo)

                Me.txt19振替区分To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt19振替区分From.Text) > Val(Me.txt19振替区分To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt19振替区分To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：伝票番号（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt20伝票番号From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt20伝票番号From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt20伝票番号From.NnsErrValue Then

        ElseIf Me.txt20伝票番号From.Text = Nothing Then

            ' This start box takes the C_伝票番号 start default and, like the other start boxes, sets
            ' the error flag even though a value is now present.
            Me.txt20伝票番号From.Text = CStr(gudt項目Data(C_伝票番号).mlngInitFrom)

            Me.txt20伝票番号From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：伝票番号（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt20伝票番号To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt20伝票番号To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt20伝票番号To.NnsErrValue Then

        Else
            If Me.txt20伝票番号To.Text = Nothing Then

                Me.txt20伝票番号To.Text = CStr(gudt項目Data(C_伝票番号).mlngInitTo)

                Me.txt20伝票番号To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt20伝票番号From.Text) > Val(Me.txt20伝票番号To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt20伝票番号To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：特売（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt21特売From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt21特売From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt21特売From.NnsErrValue Then

        ElseIf Me.txt21特売From.Text = Nothing Then

            ' Uses the C_特売 start default; mblnERR_On is then True until the next LostFocus
            ' handler runs.
            Me.txt21特売From.Text = CStr(gudt項目Data(C_特売).mlngInitFrom)

            Me.txt21特売From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：特売（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt21特売To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt21特売To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt21特売To.NnsErrValue Then

        Else
            If Me.txt21特売To.Text = Nothing Then

                Me.txt21特売To.Text = CStr(gudt項目Data(C_特売).mlngInitTo)

                Me.txt21特売To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt21特売From.Text) > Val(Me.txt21特売To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Both the default branch and this branch call Focus on the same end box, so a
                    ' default that is still below the start value ends with the box focused and
                    ' the warning shown.
                    Me.txt21特売To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：委託（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt22委託From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt22委託From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt22委託From.NnsErrValue Then

        ElseIf Me.txt22委託From.Text = Nothing Then

            ' Uses the C_委託 start default under the same rule as the other start boxes.
            Me.txt22委託From.Text = CStr(gudt項目Data(C_委託).mlngInitFrom)

            Me.txt22委託From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：委託（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt22委託To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt22委託To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt22委託To.NnsErrValue Then

        Else
            If Me.txt22委託To.Text = Nothing Then

                Me.txt22委託To.Text = CStr(gudt項目Data(C_委託).mlngInitTo)

                Me.txt22委託To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Val(Me.txt22委託From.Text) > Val(Me.txt22委託To.Text) Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    ' Focus stays on the C_委託 end box until its value is not less than the start
                    ' value.
                    Me.txt22委託To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：移動先店舗（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt23移動先店舗From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt23移動先店舗From.LostFocus
        Dim Tenpo_Cd As Integer
        ' A one-element key array, matching a single-column primary key on gdtbTenpo.
        Dim MF_TenpoKey(0) As Object
        Dim wdRow As Data.DataRow

        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        ' The same one-use restore as the register end box, here filling the destination store
        ' start box and its name label.
        If mintHomeFlag = 1 Then
            Me.txt23移動先店舗From.Text = mstrCd
            Me.lbl23移動先店舗NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            'キャンセルオン？
            '未入力（必須入力）
            If mblnChk_Cancel = True Or Me.txt23移動先店舗From.NnsErrValue Then

            ElseIf Me.txt23移動先店舗From.Text = Nothing Then

                Me.txt23移動先店舗From.Text = CStr(gudt項目Data(C_移動先店舗).mlngInitFrom)

                Me.txt23移動先店舗From.Focus()
                mblnERR_On = True
            Else

                ' At most the first five characters are converted, e.g. "00042" becomes 42; as in
                ' the register lookup, non-numeric text makes CInt throw.
                Tenpo_Cd = CInt(Mid$(Me.txt23移動先店舗From.Text, 1, 5))
                MF_TenpoKey(0) = Tenpo_Cd
                ' A found row supplies the name and a miss blanks the label. Unlike the register
                ' lookup, no store-item flag controls whether this lookup runs.
                wdRow = gdtbTenpo.Rows.Find(MF_TenpoKey)
                If wdRow Is Nothing Then
                    Me.lbl23移動先店舗NmFrom.Text = ""
                    'マスター存在チェック
                    If Me.txt23移動先店舗From.Text = "0" Then
                        Me.lbl23移動先店舗NmFrom.Text = ""
                    End If

                Else
                    Me.lbl23移動先店舗NmFrom.Text = wdRow.Item("NM").ToString
                End If
            End If

        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：移動先店舗（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt23移動先店舗To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt23移動先店舗To.LostFocus
        Dim Tenpo_Cd As Integer
        Dim MF_TenpoKey(0) As Object
        Dim wdRow As Data.DataRow


        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        If mintHomeFlag = 1 Then
            Me.txt23移動先店舗To.Text = mstrCd
            Me.lbl23移動先店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            'キャンセルオン？
            '未入力（必須入力）
            If mblnChk_Cancel = True Or Me.txt23移動先店舗To.NnsErrValue Then

            ElseIf Me.txt23移動先店舗To.Text = Nothing Then

                Me.txt23移動先店舗To.Text = CStr(gudt項目Data(C_移動先店舗).mlngInitTo)

                Me.txt23移動先店舗To.Focus()
                mblnERR_On = True
            Else
                ' Same single-key lookup as the start box, using the destination store end code.
                Tenpo_Cd = CInt(Mid$(Me.txt23移動先店舗To.Text, 1, 5))
                MF_TenpoKey(0) = Tenpo_Cd
                wdRow = gdtbTenpo.Rows.Find(MF_TenpoKey)
                If wdRow Is Nothing Then
                    Me.lbl23移動先店舗NmTo.Text = ""
                    'マスター存在チェック
                    If Me.txt23移動先店舗To.Text = "99999" Then
                        Me.lbl23移動先店舗NmTo.Text = ""
                    End If

                Else
                    Me.lbl23移動先店舗NmTo.Text = wdRow.Item("NM").ToString
                End If
            End If

        End If

        '開始CD＞終了CDのとき
        'ワーニングメッセージ
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt23移動先店舗From.Text) > Val(Me.txt23移動先店舗To.Text) Then

            ' As with the register range, this check is outside the If above. It therefore also
            ' runs after the home-flag and input-error paths, but not after a cancel.
            With gobjCommDB
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(e_FNC.MASTER)

                ' Focus is sent to the destination store end box even when this event came from
                ' the home-flag restore.
                Me.txt23移動先店舗To.Focus()

                mblnERR_On = True                       'エラーオンフラグセット
            End With

        Else

            '   メッセージを消す
            CntFP.mcntFPstrMsg = ""
            ' Clears the shared message, including any warning from another range that was still
            ' on display.
            CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：年月（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt24年月From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt24年月From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt24年月From.NnsErrValue Then

        ElseIf Me.txt24年月From.Text = Nothing Then

            ' Mid$ turns the integer gintSTART_Date into text and keeps its first six digits,
            ' which CInt and Format lay out as four digits, a slash and two digits; e.g. 12345678
            ' gives "123456" and then "1234/56".
            Me.txt24年月From.Text = Format(CInt(Mid$(gintSTART_Date, 1, 6)), "0000/00")

            Me.txt24年月From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：年月（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt24年月To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt24年月To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt24年月To.NnsErrValue Then

        Else
            If Me.txt24年月To.Text = Nothing Then

                Me.txt24年月To.Text = Format(CInt(Mid$(gintSTART_Date, 1, 6)), "0000/00")

                Me.txt24年月To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Me.txt24年月From.Text > Me.txt24年月To.Text Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt24年月To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：伝票日付（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt25伝票日付From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt25伝票日付From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt25伝票日付From.NnsErrValue Then

        ElseIf Me.txt25伝票日付From.Text = Nothing Then

            ' Format lays the eight digits out as four, two and two with slashes, e.g. 12345678
            ' becomes "1234/56/78".
            Me.txt25伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")

            Me.txt25伝票日付From.Focus()
            mblnERR_On = True
        End If
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
    '---------------------------------------------------------------------------
    '　機能：伝票日付（終了）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt25伝票日付To_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt25伝票日付To.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット

        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt25伝票日付To.NnsErrValue Then

        Else
            If Me.txt25伝票日付To.Text = Nothing Then

                Me.txt25伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")

                Me.txt25伝票日付To.Focus()
                mblnERR_On = True
            End If


            '開始CD＞終了CDのとき
            'ワーニングメッセージ
            If Me.txt25伝票日付From.Text > Me.txt25伝票日付To.Text Then

                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(e_FNC.MASTER)

                    Me.txt25伝票日付To.Focus()

                    mblnERR_On = True                   'エラーオンフラグセット
                End With

            Else

                '   メッセージを消す
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If

        ' Cleared on every path, so a cancel affects only this one event.
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）

    End Sub
    '---------------------------------------------------------------------------
    '　機能：入荷日付（開始）LostFocus時の処理
    '　引数：
    '　戻値：
    '---------------------------------------------------------------------------
    Private Sub txt26入荷日付From_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt26入荷日付From.LostFocus
        mblnERR_On = False                              'エラーオンフラグセット
        mconCONTROL = Me.ActiveControl                  'ロストフォーカス時のコントロールをグローバル変数にセット


        'キャンセルオン？
        '未入力（必須入力）
        If mblnChk_Cancel = True Or Me.txt26入荷日付From.NnsErrValue Then

        ElseIf Me.txt26入荷日付From.Text = Nothing Then

            ' The C_入荷日付 start box takes the same default as the slip-date boxes: all of
            ' gintSTART_Date laid out with slashes.
            Me.txt26入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")

            Me.txt26入荷日付From.Focus()
            mblnERR_On = True
        End If
        ' Cleared on every path here too, so the next LostFocus handler runs its checks unless a
        ' new cancel is set before it.
        mblnChk_Cancel = False                          'キャンセルオフ（キャンセル終了）


    End Sub
#End Region

End Class
