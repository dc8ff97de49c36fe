' LostFocus handlers check the From/To range boxes of this form for class, product, staff,
' customer, customer segment, liquor grade and register number. Each handler clears mblnERR_On and
' stores Me.ActiveControl in mconCONTROL. Where handled, mintHomeFlag = 1 restores the text and
' name label from mstrCd and mstrNm instead of checking. Otherwise an empty box is refilled from
' gudt項目Data and refocused, and a filled box may be looked up to show its name. Every To handler
' then compares From and To with Val, reporting a reversed range through gobjCommDB and CntFP, and
' every handler ends by clearing mblnChk_Cancel.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    '定数定義

    '-------------------------------------------------------------------------------
    ' クラスのTOＣＤの処理
    '-------------------------------------------------------------------------------
    Private Sub txt9クラスTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt09クラスTo.LostFocus
        Dim intCLS As Integer
        Dim drwCST As DataRow
        Dim objKey(0) As Object
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        ' This is recorded before any branch, so mconCONTROL holds the control the form reports as
        ' active even when the handler takes the cancel branch and does nothing else.
        mconCONTROL = Me.ActiveControl


        ' mintHomeFlag = 1 bypasses all checks. The code and name come from mstrCd and mstrNm,
        ' which are set outside this file. The flag is cleared here, so only this one focus loss
        ' is affected.
        If mintHomeFlag = 1 Then
            txt09クラスTo.Text = mstrCd
            lbl09クラスNmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            ' On cancel, or when the box itself reports NnsErrValue, the typed text is left
            ' untouched and no name lookup is done.
            If mblnChk_Cancel = True Or txt09クラスTo.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt09クラスTo.Text = vbNullString Then
                ' An empty box is refilled with the Long mlngInitTo, converted to text. Focus is
                ' sent back and the error flag is set. The range test below still runs, using the
                ' refilled value.
                txt09クラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
                txt09クラスTo.Focus()
                mblnERR_On = True
            Else
                ' Up to the first four characters become the integer key, e.g. "0123" gives 123.
                ' The key is wrapped in a one-element array because DataRowCollection.Find needs
                ' gdtbClass to have a one-column primary key.
                intCLS = CInt(Mid(txt09クラスTo.Text, 1, 4))
                objKey(0) = intCLS
                drwCST = gdtbClass.Rows.Find(objKey)

                ' If no class row matches, the name label is left empty; a hit shows the row's NM
                ' column.
                If drwCST Is Nothing Then
                    lbl09クラスNmTo.Text = ""
                    If txt09クラスTo.Text = "9999" Then
                        lbl09クラスNmTo.Text = ""
                    End If
                Else
                    lbl09クラスNmTo.Text = drwCST.Item("NM").ToString
                End If
            End If
        End If


        ' The range test compares the two codes as numbers. It runs after the home-position
        ' restore, but not when the cancel branch was taken above.
        If mblnChk_Cancel Then
        ElseIf Val(txt09クラスFrom.Text) > Val(txt09クラスTo.Text) Then

            'ｴﾗｰﾒｯｾｰｼﾞ表示
            With gobjCommDB
                ' The message text is copied only when FncGET_MSG returns True; otherwise
                ' mcntFPstrMsg keeps whatever it held before this call.
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
            End With

            ' Both branches call cntsubFP_Disp with e_FNC.MASTER, so the message area is redrawn
            ' either with the range message or with an empty message.
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            ' Example: From "0500" and To "0100" give Val 500 > 100, so focus returns to the To
            ' box and mblnERR_On is set. Equal values pass, and Val of an empty box is 0.
            txt09クラスTo.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If
        ' Clearing the flag at the end means a cancel suppresses the checks for this one focus
        ' loss only, including after the home-position path.
        mblnChk_Cancel = False

    End Sub
    '-----------------------------------------------------------------
    '商品ＣＤFromの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt10商品From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt10商品From.LostFocus
        Dim blnSearch As Boolean
        Dim intTenpo As Integer
        Dim cd As Long

        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt10商品From.Text = mstrCd
            lbl10商品NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            If mblnChk_Cancel = True Or txt10商品From.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt10商品From.Text = vbNullString Then
                ' An empty box is refilled from mlngInitFrom before focus is sent back, so it does
                ' not stay empty unless the cancel or NnsErrValue branch applied.
                txt10商品From.Text = gudt項目Data(C_商品).mlngInitFrom
                txt10商品From.Focus()
                mblnERR_On = True
            ElseIf gudt項目Data(C_商品).mintFlag = C_ON Then '１：指定がある
                '範囲指定
                If gudt項目Data(C_商品).mintToTxtFlag = 1 Then
                    '店舗の範囲指定が無い場合
                    If txt03店舗From.Text = txt03店舗To.Text Then
                        ' The lookup runs only when gudt項目Data(C_商品).mintFlag is C_ON. With
                        ' mintToTxtFlag = 1 it runs only when the store From and store To texts
                        ' are equal; when they differ, nothing happens.
                        intTenpo = CInt(Mid(txt03店舗From.Text, 1, 5))
                        ' The product code is read as Long because up to 13 digits, e.g.
                        ' 9999999999999, exceed Integer's maximum of 2,147,483,647. The store key
                        ' takes up to the first five characters.
                        cd = CLng(Mid(txt10商品From.Text, 1, 13))

                        ' ReDim without Preserve replaces the shared mudtSETMF array with one
                        ' fresh element. That element is then filled with company, store and code
                        ' as the search condition for fncセット物_get.
                        ReDim gobjSetmf.mudtSETMF(0)
                        With gobjSetmf.mudtSETMF(0)
                            .mintKAISYA = gintIni会社
                            .mintTENPO = intTenpo
                            .mlngCD = cd
                        End With

                        blnSearch = gobjSetmf.fncセット物_get()

                        If blnSearch = True Then
                            lbl10商品NmFrom.Text = ""
                        Else
                            lbl10商品NmFrom.Text = ""
                            If txt10商品From.Text = "0" Then
                                lbl10商品NmFrom.Text = ""
                            End If
                        End If
                    End If
                Else
                    ' When mintToTxtFlag is not 1, the lookup runs without comparing the store
                    ' boxes and is keyed on the store From text.
                    intTenpo = CInt(Mid(txt03店舗From.Text, 1, 5))
                    cd = CLng(Mid(txt10商品From.Text, 1, 13))

                    ReDim gobjSetmf.mudtSETMF(0)
                    With gobjSetmf.mudtSETMF(0)
                        .mintKAISYA = gintIni会社
                        .mintTENPO = intTenpo
                        .mlngCD = cd
                    End With

                    blnSearch = gobjSetmf.fncセット物_get()

                    If blnSearch = True Then
                        lbl10商品NmFrom.Text = ""
                    Else
                        lbl10商品NmFrom.Text = ""
                        If txt10商品From.Text = "0" Then
                            lbl10商品NmFrom.Text = ""
                        End If
                    End If
                End If
            End If
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '商品ＣＤTOの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt10商品To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt10商品To.LostFocus
        Dim blnSearch As Boolean
        Dim intTenpo As Integer
        Dim cd As Long

        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt10商品To.Text = mstrCd
            lbl10商品NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            If mblnChk_Cancel = True Or txt10商品To.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt10商品To.Text = vbNullString Then
                ' The product To refill uses mlngInitTo, and the range test after the lookup
                ' compares against that refilled value.
                txt10商品To.Text = gudt項目Data(C_商品).mlngInitTo
                txt10商品To.Focus()
                mblnERR_On = True
            ElseIf gudt項目Data(C_商品).mintFlag = C_ON Then
                '範囲指定
                If gudt項目Data(C_商品).mintToTxtFlag = 1 Then
                    If txt03店舗From.Text = txt03店舗To.Text Then
                        ' Unlike the From handler, the store key here is taken from the store To
                        ' text. Under this branch the two store texts are equal, so the value is
                        ' the same.
                        intTenpo = CInt(Mid(txt03店舗To.Text, 1, 5))
                        cd = CLng(Mid(txt10商品To.Text, 1, 13))

                        ReDim gobjSetmf.mudtSETMF(0)
                        With gobjSetmf.mudtSETMF(0)
                            .mintKAISYA = gintIni会社
                            .mintTENPO = intTenpo
                            .mlngCD = cd
                        End With

                        blnSearch = gobjSetmf.fncセット物_get()

                        If blnSearch = True Then
                            lbl10商品NmTo.Text = ""
                        Else
                            lbl10商品NmTo.Text = ""
                            If txt10商品To.Text = "9999999999999" Then
                                lbl10商品NmTo.Text = ""
                            End If
                        End If
                    End If
                Else
                    ' Outside the equal-store case, the store To text is used. From and To product
                    ' codes can therefore be looked up against different stores.
                    intTenpo = CInt(Mid(txt03店舗To.Text, 1, 5))
                    cd = CLng(Mid(txt10商品To.Text, 1, 13))

                    ReDim gobjSetmf.mudtSETMF(0)
                    With gobjSetmf.mudtSETMF(0)
                        .mintKAISYA = gintIni会社
                        .mintTENPO = intTenpo
                        .mlngCD = cd
                    End With

                    blnSearch = gobjSetmf.fncセット物_get()

                    If blnSearch = True Then
                        lbl10商品NmTo.Text = ""
                    Else
                        lbl10商品NmTo.Text = ""
                        If txt10商品To.Text = "9999999999999" Then
                            lbl10商品NmTo.Text = ""
                        End If
                    End If
                End If
            End If
        End If

        ' This is the same numeric range test as for class. It is checked only when the To
        ' field is left, so raising the From value above To is caught here, not in the From
        ' handler.
        If mblnChk_Cancel Then
        ElseIf Val(txt10商品From.Text) > Val(txt10商品To.Text) Then
            'ｴﾗｰﾒｯｾｰｼﾞ表示
            With gobjCommDB
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
            End With

            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            ' Example: From "120" and To "0999" give 120 <= 999 and pass, although as strings
            ' "120" sorts after "0999".
            txt10商品To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '担当のFROMＣＤの処理
    '-----------------------------------------------------------------
    Private Sub txt11担当From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt11担当From.LostFocus
        Dim intTanto As Integer
        Dim drwTanto As DataRow
        Dim objKey(0) As Object
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt11担当From.Text = mstrCd
            lbl11担当NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            If mblnChk_Cancel = True Or txt11担当From.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt11担当From.Text = vbNullString Then
                txt11担当From.Text = gudt項目Data(C_担当).mlngInitFrom
                txt11担当From.Focus()
                mblnERR_On = True
            Else
                ' Staff codes use up to the first five characters, e.g. "00042" gives key 42,
                ' looked up through gdtbTanto's one-column primary key.
                intTanto = CInt(Mid(txt11担当From.Text, 1, 5))
                objKey(0) = intTanto
                drwTanto = gdtbTanto.Rows.Find(objKey)
                If drwTanto Is Nothing Then
                    lbl11担当NmFrom.Text = ""
                    If txt11担当From.Text = "0" Then
                        lbl11担当NmFrom.Text = ""
                    End If
                Else
                    ' The NM column is shown via ToString, so a DBNull name shows as an empty
                    ' label.
                    lbl11担当NmFrom.Text = drwTanto.Item("NM").ToString
                End If
            End If
        End If
        ' The From staff handler has no range test. A From value above To is reported only when
        ' the To box loses focus.
        mblnChk_Cancel = False
    End Sub

    Private Sub txt11担当To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt11担当To.LostFocus
        Dim intTanto As Integer
        Dim drwTanto As DataRow
        Dim objKey(0) As Object

        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl


        If mintHomeFlag = 1 Then
            txt11担当To.Text = mstrCd
            lbl11担当NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            If mblnChk_Cancel = True Or txt11担当To.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt11担当To.Text = vbNullString Then
                txt11担当To.Text = gudt項目Data(C_担当).mlngInitTo
                txt11担当To.Focus()
                mblnERR_On = True
            Else
                intTanto = CInt(Mid(txt11担当To.Text, 1, 5))
                objKey(0) = intTanto
                drwTanto = gdtbTanto.Rows.Find(objKey)
                If drwTanto Is Nothing Then
                    lbl11担当NmTo.Text = ""
                    If txt11担当To.Text = "99999" Then
                        lbl11担当NmTo.Text = ""
                    End If
                Else
                    lbl11担当NmTo.Text = drwTanto.Item("NM").ToString
                End If
            End If
        End If

        ' This test is gated only by mblnChk_Cancel. It therefore also runs when NnsErrValue is
        ' set, or when mintHomeFlag restored the text above.
        If mblnChk_Cancel Then
        ElseIf Val(txt11担当From.Text) > Val(txt11担当To.Text) Then
            'ｴﾗｰﾒｯｾｰｼﾞ表示
            With gobjCommDB
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
            End With

            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            txt11担当To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If
        mblnChk_Cancel = False

    End Sub
    '-----------------------------------------------------------------
    '顧客ＣＤFromの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt12顧客From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt12顧客From.LostFocus
        Dim blnSearch As Boolean
        Dim lngWork As Long

        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt12顧客From.Text = mstrCd
            lbl12顧客NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            If mblnChk_Cancel = True Or txt12顧客From.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt12顧客From.Text = vbNullString Then
                txt12顧客From.Text = gudt項目Data(C_顧客).mlngInitFrom
                txt12顧客From.Focus()
                mblnERR_On = True
            Else

                ' The customer code becomes a Long built from up to 13 characters, like the
                ' product code. It is the only key besides the company.
                lngWork = CLng(Mid(txt12顧客From.Text, 1, 13))

                ' ReDim leaves one fresh element in gobjKmf.mudtKMF. Company and mlngCCD are set
                ' on it, and fnc顧客_get is called inside the same With block.
                ReDim gobjKmf.mudtKMF(0)
                With gobjKmf.mudtKMF(0)
                    .mintKAISYA = gintIni会社
                    .mlngCCD = lngWork

                    blnSearch = gobjKmf.fnc顧客_get()

                    If blnSearch = True Then
                        ' On success, the name is read from mstrNM of that same element after the
                        ' call; on failure, the label is cleared.
                        lbl12顧客NmFrom.Text = .mstrNM
                    Else
                        lbl12顧客NmFrom.Text = ""
                        If txt12顧客From.Text = "0" Then
                            lbl12顧客NmFrom.Text = ""
                        End If
                    End If
                End With
            End If
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '顧客ＣＤTOの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt12顧客To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt12顧客To.LostFocus
        Dim blnSearch As Boolean
        Dim lngWork As Long
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt12顧客To.Text = mstrCd
            lbl12顧客NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            If mblnChk_Cancel = True Or txt12顧客To.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt12顧客To.Text = vbNullString Then
                txt12顧客To.Text = gudt項目Data(C_顧客).mlngInitTo
                txt12顧客To.Focus()
                mblnERR_On = True
            Else
                lngWork = CLng(Mid(txt12顧客To.Text, 1, 13))

                ReDim gobjKmf.mudtKMF(0)
                With gobjKmf.mudtKMF(0)
                    .mintKAISYA = gintIni会社
                    .mlngCCD = lngWork

                    blnSearch = gobjKmf.fnc顧客_get()

                    If blnSearch = True Then
                        lbl12顧客NmTo.Text = .mstrNM
                    Else
                        lbl12顧客NmTo.Text = ""
                        If txt12顧客To.Text = "9999999999999" Then
                            lbl12顧客NmTo.Text = ""
                        End If
                    End If
                End With
            End If
        End If

        ' Codes of up to 13 digits are compared as numbers.
        If mblnChk_Cancel Then
        ElseIf Val(txt12顧客From.Text) > Val(txt12顧客To.Text) Then
            'ｴﾗｰﾒｯｾｰｼﾞ表示
            With gobjCommDB
                If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
            End With

            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            txt12顧客To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '客層ＣＤの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt13客層From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt13客層From.LostFocus
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        ' Segment codes get no lookup and no home-position restore; only the empty-box refill
        ' runs.
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt13客層From.NnsErrValue = True Then
            'キャンセルボタンが押された時の処理
        ElseIf txt13客層From.Text = vbNullString Then
            txt13客層From.Text = gudt項目Data(C_客層).mlngInitFrom
            txt13客層From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    Private Sub txt13客層To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt13客層To.LostFocus
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        ' Here NnsErrValue also skips the range test, because the test is nested in the non-cancel
        ' branch. In the class, product, staff and customer To handlers, only mblnChk_Cancel gates
        ' it.
        If mblnChk_Cancel = True Or txt13客層To.NnsErrValue = True Then
            'キャンセルボタンが押された時の処理
        Else
            If txt13客層To.Text = vbNullString Then
                txt13客層To.Text = gudt項目Data(C_客層).mlngInitTo
                txt13客層To.Focus()
                mblnERR_On = True
            End If


            ' The test also runs right after a refill, so an empty To box is compared using
            ' mlngInitTo. If that is still below From, focus is set twice and mblnERR_On stays
            ' True.
            If Val(txt13客層From.Text) > Val(txt13客層To.Text) Then

                'ｴﾗｰﾒｯｾｰｼﾞ表示
                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With

                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)


                txt13客層To.Focus()
                mblnERR_On = True
            Else
                CntFP.mcntFPstrMsg = ""
                ' A valid range clears any earlier message. Because every handler shares
                ' CntFP.mcntFPstrMsg, a message left by another To box disappears too.
                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '酒級ＣＤFromの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt14酒級From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt14酒級From.LostFocus
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        ' This follows the same pattern as the segment From box: an empty box is refilled from
        ' gudt項目Data(C_酒級).mlngInitFrom, and otherwise nothing is checked.
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt14酒級From.NnsErrValue = True Then
            'キャンセルボタンが押された時の処理
        ElseIf txt14酒級From.Text = vbNullString Then
            txt14酒級From.Text = gudt項目Data(C_酒級).mlngInitFrom
            txt14酒級From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    '酒級ＣＤTOの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt14酒級To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt14酒級To.LostFocus
        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        ' As for segments, a cancel or NnsErrValue skips both the refill and the range test.
        If mblnChk_Cancel = True Or txt14酒級To.NnsErrValue = True Then
            'キャンセルボタンが押された時の処理
        Else
            If txt14酒級To.Text = vbNullString Then
                txt14酒級To.Text = gudt項目Data(C_酒級).mlngInitTo
                txt14酒級To.Focus()
                mblnERR_On = True
            End If

            If Val(txt14酒級From.Text) > Val(txt14酒級To.Text) Then
                'ｴﾗｰﾒｯｾｰｼﾞ表示
                With gobjCommDB
                    If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With

                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)

                txt14酒級To.Focus()
                mblnERR_On = True
            Else
                CntFP.mcntFPstrMsg = ""
                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If
        End If
        mblnChk_Cancel = False
    End Sub
    '-----------------------------------------------------------------
    'レジ番号ＣＤFromの入力時処理
    '-----------------------------------------------------------------
    Private Sub txt15レジ番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt15レジ番号From.LostFocus
        Dim drwREG As DataRow
        Dim intTenpo As Integer       'キーワード用
        Dim intRegi As Integer
        ' The two-element key holds the store first and then the register. This matches the order
        ' of the two-column primary key that gdtbRegmf.Rows.Find requires.
        Dim objKey(1) As Object 'キーワード用


        '初期化
        mblnERR_On = False 'エラー発生無し！とする
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt15レジ番号From.Text = mstrCd
            lbl15レジ番号NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            If mblnChk_Cancel = True Or txt15レジ番号From.NnsErrValue = True Then
                'キャンセルボタンが押された時の処理
            ElseIf txt15レジ番号From.Text = vbNullString Then
                txt15レジ番号From.Text = gudt項目Data(C_レジ番号).mlngInitFrom
                txt15レジ番号From.Focus()
                mblnERR_On = True
            ElseIf gudt項目Data(C_店舗).mintFlag = C_ON Then '１：指定がある

                '範囲指定
                If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                    '店舗の範囲指定が無い場合
                    If txt03店舗From.Text = txt03店舗To.Text Then

                        ' The lookup is gated by the store item's flags in gudt項目Data(C_店舗), not
                        ' the register item's. With mintToTxtFlag = 1, a name is looked up only
                        ' when the store From and To texts match; otherwise the label is cleared.
                        intTenpo = CInt(Mid(txt03店舗From.Text, 1, 5))
                        ' Example: store "00012" and register "0003" build the key (12, 3).
                        intRegi = CInt(Mid(txt15レジ番号From.Text, 1, 4))

                        objKey(0) = intTenpo
                        objKey(1) = intRegi
                        drwREG = gdtbRegmf.Rows.Find(objKey)

                        If drwREG Is Nothing Then
                            lbl15レジ番号NmFrom.Text = ""

                            If txt15レジ番号From.Text = "0" Then
                                lbl15レジ番号NmFrom.Text = ""
                            End If
                        Else
                            lbl15レジ番号NmFrom.Text = drwREG.Item("NM").ToString
                        End If
                    Else
                        lbl15レジ番号NmFrom.Text = ""
                    End If
                Else
                    ' When mintToTxtFlag is not 1, the store From text is used without comparing
                    ' it to store To.
                    intTenpo = CInt(Mid(txt03店舗From.Text, 1, 5))
                    intRegi = CInt(Mid(txt15レジ番号From.Text, 1, 4))

                    objKey(0) = intTenpo
                    objKey(1) = intRegi
                    drwREG = gdtbRegmf.Rows.Find(objKey)

                    If drwREG Is Nothing Then
                        lbl15レジ番号NmFrom.Text = ""

                        If txt15レジ番号From.Text = "0" Then
                            lbl15レジ番号NmFrom.Text = ""
                        End If
                    Else
                        lbl15レジ番号NmFrom.Text = drwREG.Item("NM").ToString
                    End If
                End If
            End If
        End If
        ' The register From handler, like the other From handlers, does no From/To comparison.
        mblnChk_Cancel = False
    End Sub
End Class
