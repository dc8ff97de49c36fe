' Lays out the form's header filter area from two configuration arrays: gudt項目Data drives up to
' thirty numbered input rows, and gudtラジオボタン項目Data drives two radio-button group boxes. Each row
' whose flag is on is placed from one anchor point and given its caption, tab order, input limits
' and, for most rows, starting text. Per-row flags decide whether the To part of the range and a
' note label appear. The top-most and bottom-most edges of what gets placed are collected in
' intStartLine and intEndLine. At the end they set the height of pnlHead and fit dgvBody between
' it and lblMemo1, and along the way one From box is chosen into mTxtBox and gHeaderTitle is set.
Partial Public Class mFrmSYOHN_H_Out
    Inherits Form

#Region "画面項目セット処理"
    ''' <summary>
    ''' Reads the configuration arrays and applies them to the form's existing controls; it never
    ''' creates controls. Outside the note blocks, the 店舗 lock and the rows that are switched off,
    ''' every Visible and Enabled change here sets True. A control shown by an earlier run is
    ''' therefore not hidden again just because its flag is now off, so running it twice with
    ''' different data leaves the union of what each run showed. The resizing at the end uses only
    ''' extents gathered during this same call, so a control moved after it returns is not counted.
    ''' </summary>
    Private Sub sub画面項目セット処理()
        ' One counter serves both loops: it first walks row numbers 1 to max, then is reset by the
        ' second For to walk the two radio groups.
        Dim i As Integer                            ' INDEXセット
        ' The title comes from the memo field of the entry at index C_タイトル. That entry is read
        ' outside the row loop and without checking its mintFlag, so the title is set on every
        ' call. RTrim removes trailing spaces only; any leading spaces stay in gHeaderTitle.
        gHeaderTitle = RTrim(gudt項目Data(C_タイトル).mstrMemo1)
        ' 780 is the starting ceiling for the smallest Top. The first measured control whose Top
        ' is below 780 replaces it, and each later one with a smaller Top lowers it further. If no
        ' row or group box is shown, it stays 780, and that value flows into the final panel
        ' height.
        intStartLine = 780   ' 2015/02/04
        ' intEndLine only ever grows, ending as the largest Top + Height among the measured
        ' controls. With nothing shown it stays 0.
        intEndLine = 0
        ' The / operator divides as Double, and the result is converted to Integer on assignment
        ' with round-half-to-even. So 60 gives 30, 61 gives 30 (30.5 rounds to the even 30), and
        ' 63 gives 32 (31.5 rounds to the even 32). The result limits which entries of gudt項目Data
        ' the loop visits.
        Dim max As Integer = mintMax_項目 / 2
        ' Case labels exist only for 1 through 30. A max of 40 runs ten extra iterations that
        ' match no case. A max of 20 never reaches rows 21 to 30, so their controls keep whatever
        ' state they already had.
        For i = 1 To max

            ' The array position alone decides which set of controls a row drives. gudt項目Data(3)
            ' always configures the 店舗 controls, wherever its coordinates put them on the form.
            Select Case i
                ' Case 1 shows the order of steps that every later case repeats with its own
                ' controls: skip if off, place, maybe claim mTxtBox, set tab order, show the
                ' caption and From side, apply the To and note flags, set limits and Tag, then
                ' widen the header extents.
                Case 1
                    With gudt項目Data(i)
                        ' Continue For leaves both the With and the Select and goes to the next
                        ' row. A row whose mintFlag is not C_ON gets no position, text or
                        ' visibility change, so its controls keep their current state, and it
                        ' plays no part in intStartLine or intEndLine.
                        If .mintFlag <> C_ON Then Continue For

                        ' Every part of the row is placed from the single anchor (mintPosX,
                        ' mintPosY) plus shared offset constants, so moving the anchor moves the
                        ' whole row together. Example: with mintPosX = 40, the caption sits at 40,
                        ' the From box at 40 + C_Left_FrTx and the To box at 40 + C_Left_ToTx.
                        ' Because every case uses the same constants, all rows share the same
                        ' column alignment.
                        lbl01日付.Left = .mintPosX
                        txt01日付From.Left = .mintPosX + C_Left_FrTx
                        lbl01日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl01日付から.Left = .mintPosX + C_Left_Kara
                        txt01日付To.Left = .mintPosX + C_Left_ToTx
                        lbl01日付NmTo.Left = .mintPosX + C_Left_ToNm
                        ' The note label takes the From box's left edge, so its text starts in
                        ' line with the From input rather than with the caption.
                        lbl01日付Note.Left = .mintPosX + C_Left_FrTx
                        ' Every inline part shares Top = mintPosY so the caption, boxes and labels
                        ' sit on one line. Changing the Top of only some of them would break the
                        ' row's alignment.
                        lbl01日付.Top = .mintPosY
                        txt01日付From.Top = .mintPosY
                        lbl01日付NmFrom.Top = .mintPosY
                        lbl01日付から.Top = .mintPosY
                        txt01日付To.Top = .mintPosY
                        lbl01日付NmTo.Top = .mintPosY
                        ' Only the note label is moved down, by C_Top_Note, so it sits off the
                        ' row's line instead of on it.
                        lbl01日付Note.Top = .mintPosY + C_Top_Note
                        ' mTxtBox ends up holding the From box of one row. A row claims it when
                        ' its tab index is 1, or when its tab index is 3 and gintIni店舗 is neither
                        ' 0 nor 99999. Rows run in case order and each claim overwrites the
                        ' previous one, so the last qualifying case wins. Example: row 1 at index
                        ' 1 and row 4 at index 3 with gintIni店舗 = 12 both qualify, and mTxtBox
                        ' ends as txt04大分類From.
                        If .mintIndex = 1 Then
                            mTxtBox = txt01日付From
                        ElseIf .mintIndex = 3 Then
                            ' For gintIni店舗 equal to 0 or 99999 the empty Then branch leaves
                            ' mTxtBox unchanged. Any other value falls to the Else, which lets a
                            ' row at index 3 take mTxtBox.
                            If gintIni店舗 = 0 Or gintIni店舗 = 99999 Then
                            Else
                                mTxtBox = txt01日付From
                            End If
                        End If
                        ' Each row uses two consecutive tab indexes: From at mintIndex and To at
                        ' mintIndex + 1. Configured indexes therefore need a gap of two between
                        ' rows. Rows at 1, 3 and 5 give the tab order 1 to 6 without clashes, but
                        ' rows at 1 and 2 would give the first To box and the second From box the
                        ' same index 2.
                        txt01日付From.TabIndex = .mintIndex
                        ' One mintTabStop value governs both boxes. Any nonzero value makes them
                        ' tab stops, and 0 makes the Tab key pass them by, though they can still
                        ' be clicked into.
                        txt01日付From.TabStop = (.mintTabStop <> 0)
                        txt01日付To.TabIndex = .mintIndex + 1
                        txt01日付To.TabStop = (.mintTabStop <> 0)

                        ' Case 1 is the only row that trims its caption. The other cases assign
                        ' mstrName as stored, so any padding in the configured name shows on their
                        ' labels.
                        lbl01日付.Text = .mstrName.Trim
                        ' Once a row is on, its caption, From name label and From box are shown
                        ' and enabled unconditionally. Only the To side and the note depend on
                        ' further flags.
                        lbl01日付.Visible = True
                        lbl01日付NmFrom.Visible = True
                        txt01日付From.Visible = True
                        lbl01日付.Enabled = True
                        lbl01日付NmFrom.Enabled = True
                        txt01日付From.Enabled = True
                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            ' Reached only when mintToTxtFlag is exactly 1. Any other value, 0 or
                            ' 2 alike, leaves the To box, its name label and the から label exactly
                            ' as they were: this code neither shows nor hides them.
                            lbl01日付NmTo.Visible = True
                            lbl01日付から.Visible = True
                            txt01日付To.Visible = True
                            lbl01日付NmTo.Enabled = True
                            lbl01日付から.Enabled = True
                            txt01日付To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' Reached only for a note flag of exactly 1. The note label is shown
                            ' with mstrNoteContents, placed under the row by the offsets set
                            ' above.
                            lbl01日付Note.Visible = True
                            lbl01日付Note.Enabled = True
                            lbl01日付Note.Text = .mstrNoteContents
                            ' The name labels were made visible a few lines earlier, and these
                            ' lines hide them again. With a note, the row therefore shows the note
                            ' in place of the name labels. Moving the lines that show them below
                            ' this block would make both appear.
                            lbl01日付NmFrom.Visible = False
                            lbl01日付NmFrom.Enabled = False
                            lbl01日付NmTo.Visible = False
                            lbl01日付NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt01日付From.NnsMaxByte = .mintNnsMaxByte
                        ' One configured limit goes to both NnsMaxByte and the standard MaxLength
                        ' on both boxes; the From box's NnsMaxByte is set just above. Example:
                        ' mintNnsMaxByte = 8 caps typing at 8 characters through MaxLength,
                        ' whatever NnsMaxByte does with the same 8.
                        txt01日付To.NnsMaxByte = .mintNnsMaxByte
                        ' MaxLength only limits new typing; it does not shorten text the box
                        ' already holds.
                        txt01日付From.MaxLength = .mintNnsMaxByte
                        txt01日付To.MaxLength = .mintNnsMaxByte
                        ' Both boxes of the row get the same Tag, C_日付, so the From and To boxes
                        ' carry one shared marker.
                        txt01日付From.Tag = C_日付
                        txt01日付To.Tag = C_日付


                        ' Extent tracking measures only the From box. The smallest Top seen so far
                        ' goes to intStartLine. Example: shown rows at Top 12, 40 and 68 leave
                        ' intStartLine at 12, whatever order the cases run in.
                        If intStartLine > txt01日付From.Top Then
                            intStartLine = txt01日付From.Top
                        End If
                        ' intEndLine keeps the lowest bottom edge, using the From box's Height.
                        ' The caption's and the note label's positions are not counted, even
                        ' though the note label sits C_Top_Note lower. A row at Top 68 with Height
                        ' 20 contributes 88.
                        If intEndLine < txt01日付From.Top + txt01日付From.Height Then
                            intEndLine = txt01日付From.Top + txt01日付From.Height
                        End If

                    End With
                ' Case 2 repeats case 1 for the 時間 controls, with Tag C_時間. Neither case 1 nor
                ' case 2 writes starting Text, so whatever these boxes already hold is kept.
                Case 2
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl02時間.Left = .mintPosX
                        txt02時間From.Left = .mintPosX + C_Left_FrTx
                        lbl02時間NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl02時間から.Left = .mintPosX + C_Left_Kara
                        txt02時間To.Left = .mintPosX + C_Left_ToTx
                        lbl02時間NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl02時間Note.Left = .mintPosX + C_Left_FrTx
                        lbl02時間.Top = .mintPosY
                        txt02時間From.Top = .mintPosY
                        lbl02時間NmFrom.Top = .mintPosY
                        lbl02時間から.Top = .mintPosY
                        txt02時間To.Top = .mintPosY
                        lbl02時間NmTo.Top = .mintPosY
                        lbl02時間Note.Top = .mintPosY + C_Top_Note
                        ' If this row and row 1 both have mintIndex 1, this later case overwrites
                        ' mTxtBox. mTxtBox therefore follows the highest-numbered switched-on case
                        ' among rows configured at index 1.
                        If .mintIndex = 1 Then
                            mTxtBox = txt02時間From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt02時間From
                            End If
                        End If
                        txt02時間From.TabIndex = .mintIndex
                        txt02時間From.TabStop = (.mintTabStop <> 0)
                        txt02時間To.TabIndex = .mintIndex + 1
                        txt02時間To.TabStop = (.mintTabStop <> 0)

                        lbl02時間.Text = .mstrName
                        lbl02時間.Visible = True
                        lbl02時間NmFrom.Visible = True
                        txt02時間From.Visible = True
                        lbl02時間.Enabled = True
                        lbl02時間NmFrom.Enabled = True
                        txt02時間From.Enabled = True
                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            ' The から label is shown here in a different order than in case 1, but
                            ' the To side ends with the same Visible and Enabled values.
                            lbl02時間NmTo.Visible = True
                            txt02時間To.Visible = True
                            lbl02時間から.Visible = True
                            lbl02時間NmTo.Enabled = True
                            lbl02時間から.Enabled = True
                            txt02時間To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' With a note, this row keeps both boxes usable and only swaps the
                            ' name labels for the note text, the same as case 1.
                            lbl02時間Note.Visible = True
                            lbl02時間Note.Enabled = True
                            lbl02時間Note.Text = .mstrNoteContents
                            'from・to
                            lbl02時間NmFrom.Visible = False
                            lbl02時間NmFrom.Enabled = False
                            lbl02時間NmTo.Visible = False
                            lbl02時間NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt02時間From.NnsMaxByte = .mintNnsMaxByte
                        txt02時間To.NnsMaxByte = .mintNnsMaxByte
                        txt02時間From.MaxLength = .mintNnsMaxByte
                        txt02時間To.MaxLength = .mintNnsMaxByte
                        ' C_時間 marks both boxes. Rows with different Tag constants are told apart
                        ' only by this value, not by control type.
                        txt02時間From.Tag = C_時間
                        txt02時間To.Tag = C_時間


                        ' Each case repeats the same min/max update, so rows can be listed in any
                        ' vertical order in the configuration and the extents still come out
                        ' right.
                        If intStartLine > txt02時間From.Top Then
                            intStartLine = txt02時間From.Top
                        End If
                        If intEndLine < txt02時間From.Top + txt02時間From.Height Then
                            intEndLine = txt02時間From.Top + txt02時間From.Height
                        End If


                    End With
                ' The 店舗 row adds two combo boxes and two extra rules. Whether its inputs stay
                ' enabled depends on gintIni処理店舗, and where its starting values come from depends
                ' on gintIni店舗.
                Case 3
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl03店舗.Left = .mintPosX
                        txt03店舗From.Left = .mintPosX + C_Left_FrTx
                        ' The combos use their own offsets, C_Left_FrCm and C_Left_ToCm, rather
                        ' than the text boxes' C_Left_FrTx and C_Left_ToTx. They take the row's
                        ' Top like every other inline part.
                        cbo03店舗_F.Left = .mintPosX + C_Left_FrCm
                        lbl03店舗NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl03店舗から.Left = .mintPosX + C_Left_Kara
                        txt03店舗To.Left = .mintPosX + C_Left_ToTx
                        cbo03店舗_T.Left = .mintPosX + C_Left_ToCm
                        lbl03店舗NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl03店舗Note.Left = .mintPosX + C_Left_FrTx
                        lbl03店舗.Top = .mintPosY
                        cbo03店舗_F.Top = .mintPosY
                        txt03店舗From.Top = .mintPosY
                        lbl03店舗NmFrom.Top = .mintPosY
                        lbl03店舗から.Top = .mintPosY
                        cbo03店舗_T.Top = .mintPosY
                        txt03店舗To.Top = .mintPosY
                        lbl03店舗NmTo.Top = .mintPosY
                        lbl03店舗Note.Top = .mintPosY + C_Top_Note
                        ' The test here is the reverse of the other rows. The 店舗 From box claims
                        ' mTxtBox only at index 1, only when gintIni店舗 is 0 or 99999, and never at
                        ' index 3. Example: with gintIni店舗 = 7 and this row at index 1, mTxtBox is
                        ' not set here, and a row at index 3 takes it in its own case.
                        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            If .mintIndex = 1 Then
                                mTxtBox = txt03店舗From
                            End If
                        End If

                        ' Only the text boxes get TabIndex and TabStop. The combos keep whatever
                        ' tab settings they already had.
                        txt03店舗From.TabIndex = .mintIndex
                        txt03店舗From.TabStop = (.mintTabStop <> 0)
                        txt03店舗To.TabIndex = .mintIndex + 1
                        txt03店舗To.TabStop = (.mintTabStop <> 0)

                        lbl03店舗.Text = .mstrName
                        lbl03店舗.Visible = True
                        ' The From combo is shown and enabled together with the From box, so both
                        ' inputs for the From value appear at once.
                        cbo03店舗_F.Visible = True
                        txt03店舗From.Visible = True
                        lbl03店舗NmFrom.Visible = True
                        lbl03店舗.Enabled = True
                        cbo03店舗_F.Enabled = True
                        txt03店舗From.Enabled = True
                        lbl03店舗NmFrom.Enabled = True
                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            ' With mintToTxtFlag = 1 the To combo appears along with the To box
                            ' and its labels.
                            lbl03店舗から.Visible = True
                            cbo03店舗_T.Visible = True
                            txt03店舗To.Visible = True
                            lbl03店舗NmTo.Visible = True
                            lbl03店舗から.Enabled = True
                            cbo03店舗_T.Enabled = True
                            txt03店舗To.Enabled = True
                            lbl03店舗NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' The note replaces both name labels and both combos. The text boxes
                            ' stay visible and enabled here, so the From and To values can still
                            ' be typed beside the note.
                            lbl03店舗NmFrom.Visible = False
                            lbl03店舗NmFrom.Enabled = False
                            cbo03店舗_F.Visible = False
                            cbo03店舗_F.Enabled = False
                            lbl03店舗NmTo.Visible = False
                            lbl03店舗NmTo.Enabled = False
                            cbo03店舗_T.Visible = False
                            cbo03店舗_T.Enabled = False

                            ' The note label is shown after the combos are hidden; the order does
                            ' not matter here because different controls are involved.
                            lbl03店舗Note.Visible = True
                            lbl03店舗Note.Enabled = True
                            lbl03店舗Note.Text = .mstrNoteContents
                        End If

                        ' This runs after every Enabled = True line above, so it overrides them.
                        ' For any gintIni処理店舗 other than 99999, both text boxes and both combos
                        ' end up disabled, whatever the flags say. Visibility is not touched, so
                        ' the locked values stay on screen.
                        If gintIni処理店舗 <> 99999 Then
                            txt03店舗From.Enabled = False
                            txt03店舗To.Enabled = False
                            cbo03店舗_F.Enabled = False
                            cbo03店舗_T.Enabled = False
                        End If

                        ' Starting text depends on gintIni店舗, a different value from the one that
                        ' controls locking. With 99999, the boxes and combos take the configured
                        ' defaults mlngInitFrom and mlngInitTo, converted to text. Otherwise both
                        ' text boxes show gintIni処理店舗, which makes a range of one value. Example:
                        ' gintIni店舗 = 3 and gintIni処理店舗 = 3 leave From and To both reading 3, and
                        ' both disabled.
                        If gintIni店舗 = 99999 Then
                            txt03店舗From.Text = .mlngInitFrom
                            txt03店舗To.Text = .mlngInitTo
                            cbo03店舗_F.Text = .mlngInitFrom
                            cbo03店舗_T.Text = .mlngInitTo
                        Else
                            ' Only the text boxes are filled in this branch. The combos keep their
                            ' current Text.
                            txt03店舗From.Text = gintIni処理店舗
                            txt03店舗To.Text = gintIni処理店舗
                        End If

                        '入力文字数
                        txt03店舗From.NnsMaxByte = .mintNnsMaxByte
                        txt03店舗To.NnsMaxByte = .mintNnsMaxByte
                        txt03店舗From.MaxLength = .mintNnsMaxByte
                        txt03店舗To.MaxLength = .mintNnsMaxByte

                        ' The combos get the same MaxLength as the text boxes, so typing into a
                        ' combo's edit area is capped at the same number of characters. NnsMaxByte
                        ' is set on the text boxes only.
                        cbo03店舗_F.MaxLength = .mintNnsMaxByte
                        cbo03店舗_T.MaxLength = .mintNnsMaxByte

                        ' Only the text boxes are tagged. The combos carry no C_店舗 Tag from this
                        ' code.
                        txt03店舗From.Tag = C_店舗
                        txt03店舗To.Tag = C_店舗


                        ' The 店舗 row is measured even when its inputs are locked, since locking
                        ' changes Enabled and not Visible.
                        If intStartLine > txt03店舗From.Top Then
                            intStartLine = txt03店舗From.Top
                        End If
                        If intEndLine < txt03店舗From.Top + txt03店舗From.Height Then
                            intEndLine = txt03店舗From.Top + txt03店舗From.Height
                        End If

                    End With
                ' The 大分類 row has combos like the 店舗 row but no locking rule. Its starting values
                ' are always taken from mlngInitFrom and mlngInitTo.
                Case 4
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        ' Horizontal placement matches case 3, with the caption at the anchor and
                        ' the combos at their own offsets.
                        lbl04大分類.Left = .mintPosX
                        txt04大分類From.Left = .mintPosX + C_Left_FrTx
                        cbo04大分類_F.Left = .mintPosX + C_Left_FrCm
                        lbl04大分類NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl04大分類から.Left = .mintPosX + C_Left_Kara
                        txt04大分類To.Left = .mintPosX + C_Left_ToTx
                        cbo04大分類_T.Left = .mintPosX + C_Left_ToCm
                        lbl04大分類NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl04大分類Note.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl04大分類.Top = .mintPosY
                        ' Every inline part, combos included, is aligned to the row's Top.
                        txt04大分類From.Top = .mintPosY
                        cbo04大分類_F.Top = .mintPosY
                        lbl04大分類NmFrom.Top = .mintPosY
                        lbl04大分類から.Top = .mintPosY
                        txt04大分類To.Top = .mintPosY
                        cbo04大分類_T.Top = .mintPosY
                        lbl04大分類NmTo.Top = .mintPosY
                        lbl04大分類Note.Top = .mintPosY + C_Top_Note

                        ' The mTxtBox rule here is the common one, index 1 always or index 3 when
                        ' gintIni店舗 is neither 0 nor 99999, unlike the reversed rule of the 店舗
                        ' row.
                        If .mintIndex = 1 Then
                            mTxtBox = txt04大分類From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt04大分類From
                            End If
                        End If
                        txt04大分類From.TabIndex = .mintIndex
                        txt04大分類From.TabStop = (.mintTabStop <> 0)
                        txt04大分類To.TabIndex = .mintIndex + 1
                        txt04大分類To.TabStop = (.mintTabStop <> 0)

                        lbl04大分類.Text = .mstrName
                        lbl04大分類.Visible = True
                        txt04大分類From.Visible = True
                        cbo04大分類_F.Visible = True
                        lbl04大分類NmFrom.Visible = True

                        lbl04大分類.Enabled = True
                        txt04大分類From.Enabled = True
                        cbo04大分類_F.Enabled = True
                        lbl04大分類NmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            ' The To side includes the To combo, so a row without the To flag
                            ' shows only one combo.
                            lbl04大分類から.Visible = True
                            lbl04大分類NmTo.Visible = True
                            txt04大分類To.Visible = True
                            cbo04大分類_T.Visible = True
                            lbl04大分類から.Enabled = True
                            txt04大分類To.Enabled = True
                            cbo04大分類_T.Enabled = True
                            lbl04大分類NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' In this row the note takes over the whole input area. Both boxes,
                            ' both combos and both name labels are hidden and disabled. That
                            ' leaves the caption, the note and, if the To flag was 1, the から
                            ' label.
                            lbl04大分類Note.Visible = True
                            lbl04大分類Note.Enabled = True
                            lbl04大分類Note.Text = .mstrNoteContents
                            'from・to
                            txt04大分類From.Visible = False
                            ' These lines undo the Visible and Enabled True set above. With both
                            ' flags at 1, the net result is that all inputs are hidden.
                            txt04大分類From.Enabled = False
                            cbo04大分類_F.Visible = False
                            cbo04大分類_F.Enabled = False
                            lbl04大分類NmFrom.Visible = False
                            lbl04大分類NmFrom.Enabled = False
                            txt04大分類To.Visible = False
                            txt04大分類To.Enabled = False
                            cbo04大分類_T.Visible = False
                            cbo04大分類_T.Enabled = False
                            lbl04大分類NmTo.Visible = False
                            lbl04大分類NmTo.Enabled = False
                        End If


                        ' Starting values are written even when the note has hidden the boxes, so
                        ' hidden inputs still hold mlngInitFrom and mlngInitTo as text. Each combo
                        ' gets the same value as its text box.
                        txt04大分類From.Text = .mlngInitFrom
                        cbo04大分類_F.Text = .mlngInitFrom
                        txt04大分類To.Text = .mlngInitTo
                        cbo04大分類_T.Text = .mlngInitTo

                        ' The limit is applied to the boxes and combos whether they are visible or
                        ' not.
                        txt04大分類From.NnsMaxByte = .mintNnsMaxByte
                        txt04大分類To.NnsMaxByte = .mintNnsMaxByte
                        txt04大分類From.MaxLength = .mintNnsMaxByte
                        ' The From combo's MaxLength matches the From box. The To pair gets the
                        ' same number just below.
                        cbo04大分類_F.MaxLength = .mintNnsMaxByte
                        txt04大分類To.MaxLength = .mintNnsMaxByte
                        cbo04大分類_T.MaxLength = .mintNnsMaxByte

                        txt04大分類From.Tag = C_大分類
                        txt04大分類To.Tag = C_大分類


                        ' With a note flag, the hidden From box is still measured here. Its Top
                        ' and Height count toward the header extents even though it is not shown.
                        If intStartLine > txt04大分類From.Top Then
                            intStartLine = txt04大分類From.Top
                        End If
                        If intEndLine < txt04大分類From.Top + txt04大分類From.Height Then
                            intEndLine = txt04大分類From.Top + txt04大分類From.Height
                        End If
                    End With

                ' Case 5 follows the same shape as case 4 for the 分類 controls, combos included,
                ' and always sets starting values.
                Case 5
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        ' Each Left is the anchor plus one shared constant, so the 分類 columns line
                        ' up with the 大分類 row above or below it.
                        lbl05分類.Left = .mintPosX
                        txt05分類From.Left = .mintPosX + C_Left_FrTx
                        cbo05分類_F.Left = .mintPosX + C_Left_FrCm
                        lbl05分類NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl05分類から.Left = .mintPosX + C_Left_Kara
                        txt05分類To.Left = .mintPosX + C_Left_ToTx
                        cbo05分類_T.Left = .mintPosX + C_Left_ToCm
                        lbl05分類NmTo.Left = .mintPosX + C_Left_ToNm
                        ' The note label goes under the From box, as in the main category row.
                        lbl05分類Note.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl05分類.Top = .mintPosY
                        txt05分類From.Top = .mintPosY
                        cbo05分類_F.Top = .mintPosY
                        lbl05分類NmFrom.Top = .mintPosY
                        lbl05分類から.Top = .mintPosY
                        txt05分類To.Top = .mintPosY
                        cbo05分類_T.Top = .mintPosY
                        lbl05分類NmTo.Top = .mintPosY
                        lbl05分類Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt05分類From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt05分類From
                            End If
                        End If
                        txt05分類From.TabIndex = .mintIndex
                        txt05分類From.TabStop = (.mintTabStop <> 0)
                        txt05分類To.TabIndex = .mintIndex + 1
                        txt05分類To.TabStop = (.mintTabStop <> 0)

                        lbl05分類.Text = .mstrName
                        lbl05分類.Visible = True
                        lbl05分類NmFrom.Visible = True
                        cbo05分類_F.Visible = True
                        txt05分類From.Visible = True
                        lbl05分類.Enabled = True
                        txt05分類From.Enabled = True
                        cbo05分類_F.Enabled = True
                        lbl05分類NmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl05分類から.Visible = True
                            txt05分類To.Visible = True
                            cbo05分類_T.Visible = True
                            lbl05分類NmTo.Visible = True
                            lbl05分類から.Enabled = True
                            txt05分類To.Enabled = True
                            cbo05分類_T.Enabled = True
                            lbl05分類NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' The note here hides and disables the From box, the From combo, both
                            ' name labels and the To box.
                            lbl05分類Note.Visible = True
                            lbl05分類Note.Enabled = True
                            lbl05分類Note.Text = .mstrNoteContents
                            'from・to
                            txt05分類From.Visible = False
                            ' The To combo and the から label are not touched in this block. With
                            ' mintToTxtFlag = 1 they stay shown and enabled next to the note.
                            txt05分類From.Enabled = False
                            cbo05分類_F.Visible = False
                            cbo05分類_F.Enabled = False
                            lbl05分類NmFrom.Visible = False
                            lbl05分類NmFrom.Enabled = False
                            txt05分類To.Visible = False
                            txt05分類To.Enabled = False
                            lbl05分類NmTo.Visible = False
                            lbl05分類NmTo.Enabled = False
                        End If

                        ' The defaults are converted to text and written to both boxes and both
                        ' combos, whether or not the note hid them.
                        txt05分類From.Text = .mlngInitFrom
                        cbo05分類_F.Text = .mlngInitFrom
                        txt05分類To.Text = .mlngInitTo
                        cbo05分類_T.Text = .mlngInitTo

                        '入力文字数
                        txt05分類From.NnsMaxByte = .mintNnsMaxByte
                        ' The same single limit applies to From and To, so a range cannot allow a
                        ' longer value at one end than at the other.
                        txt05分類To.NnsMaxByte = .mintNnsMaxByte
                        txt05分類From.MaxLength = .mintNnsMaxByte
                        cbo05分類_F.MaxLength = .mintNnsMaxByte
                        txt05分類To.MaxLength = .mintNnsMaxByte
                        cbo05分類_T.MaxLength = .mintNnsMaxByte

                        txt05分類From.Tag = C_分類
                        txt05分類To.Tag = C_分類


                        If intStartLine > txt05分類From.Top Then
                            intStartLine = txt05分類From.Top
                        End If
                        If intEndLine < txt05分類From.Top + txt05分類From.Height Then
                            intEndLine = txt05分類From.Top + txt05分類From.Height
                        End If

                    End With
                ' Case 6 repeats the combo-row steps for the 部門 controls. Its note handling
                ' differs from cases 4 and 5.
                Case 6
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl06部門.Left = .mintPosX
                        txt06部門From.Left = .mintPosX + C_Left_FrTx
                        cbo06部門_F.Left = .mintPosX + C_Left_FrCm
                        lbl06部門NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl06部門から.Left = .mintPosX + C_Left_Kara
                        txt06部門To.Left = .mintPosX + C_Left_ToTx
                        cbo06部門_T.Left = .mintPosX + C_Left_ToCm
                        lbl06部門NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl06部門Note.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl06部門.Top = .mintPosY
                        txt06部門From.Top = .mintPosY
                        cbo06部門_F.Top = .mintPosY
                        lbl06部門NmFrom.Top = .mintPosY
                        lbl06部門から.Top = .mintPosY
                        txt06部門To.Top = .mintPosY
                        cbo06部門_T.Top = .mintPosY
                        lbl06部門NmTo.Top = .mintPosY
                        lbl06部門Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt06部門From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt06部門From
                            End If
                        End If

                        txt06部門From.TabIndex = .mintIndex
                        txt06部門From.TabStop = (.mintTabStop <> 0)
                        txt06部門To.TabIndex = .mintIndex + 1
                        txt06部門To.TabStop = (.mintTabStop <> 0)

                        lbl06部門.Text = .mstrName
                        lbl06部門.Visible = True
                        txt06部門From.Visible = True
                        cbo06部門_F.Visible = True
                        lbl06部門NmFrom.Visible = True
                        lbl06部門.Enabled = True
                        txt06部門From.Enabled = True
                        cbo06部門_F.Enabled = True
                        lbl06部門NmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl06部門から.Visible = True
                            txt06部門To.Visible = True
                            cbo06部門_T.Visible = True
                            lbl06部門NmTo.Visible = True
                            lbl06部門から.Enabled = True
                            txt06部門To.Enabled = True
                            cbo06部門_T.Enabled = True
                            lbl06部門NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' With a note, this row hides both combos, both name labels, the から
                            ' label and the To box.
                            lbl06部門Note.Visible = True
                            lbl06部門Note.Enabled = True
                            lbl06部門Note.Text = .mstrNoteContents
                            'from・to
                            cbo06部門_F.Visible = False
                            ' The From box is not in the hide list, so it stays visible and
                            ' enabled. A single value can still be typed beside the note.
                            cbo06部門_F.Enabled = False
                            lbl06部門NmFrom.Visible = False
                            lbl06部門NmFrom.Enabled = False
                            lbl06部門から.Visible = False
                            txt06部門To.Visible = False
                            txt06部門To.Enabled = False
                            cbo06部門_T.Visible = False
                            cbo06部門_T.Enabled = False
                            lbl06部門NmTo.Visible = False
                            lbl06部門NmTo.Enabled = False
                        End If


                        ' The defaults go to the From and To boxes and both combos even when the
                        ' note has hidden the To side.
                        txt06部門From.Text = .mlngInitFrom
                        cbo06部門_F.Text = .mlngInitFrom
                        txt06部門To.Text = .mlngInitTo
                        cbo06部門_T.Text = .mlngInitTo

                        '入力文字数
                        txt06部門From.NnsMaxByte = .mintNnsMaxByte
                        txt06部門To.NnsMaxByte = .mintNnsMaxByte
                        txt06部門From.MaxLength = .mintNnsMaxByte
                        cbo06部門_F.MaxLength = .mintNnsMaxByte
                        txt06部門To.MaxLength = .mintNnsMaxByte
                        cbo06部門_T.MaxLength = .mintNnsMaxByte

                        txt06部門From.Tag = C_部門
                        txt06部門To.Tag = C_部門

                        If intStartLine > txt06部門From.Top Then
                            intStartLine = txt06部門From.Top
                        End If
                        If intEndLine < txt06部門From.Top + txt06部門From.Height Then
                            intEndLine = txt06部門From.Top + txt06部門From.Height
                        End If
                    End With
                ' Case 7 places and tags the 仕入 controls like the other combo rows. Its combos
                ' receive a MaxLength but no starting Text.
                Case 7
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl07仕入.Left = .mintPosX
                        txt07仕入From.Left = .mintPosX + C_Left_FrTx
                        cbo07仕入_F.Left = .mintPosX + C_Left_FrCm
                        lbl07仕入NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl07仕入から.Left = .mintPosX + C_Left_Kara
                        txt07仕入To.Left = .mintPosX + C_Left_ToTx
                        cbo07仕入_T.Left = .mintPosX + C_Left_ToCm
                        lbl07仕入NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl07仕入Note.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl07仕入.Top = .mintPosY
                        txt07仕入From.Top = .mintPosY
                        cbo07仕入_F.Top = .mintPosY
                        lbl07仕入NmFrom.Top = .mintPosY
                        lbl07仕入から.Top = .mintPosY
                        txt07仕入To.Top = .mintPosY
                        cbo07仕入_T.Top = .mintPosY
                        lbl07仕入NmTo.Top = .mintPosY
                        lbl07仕入Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt07仕入From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt07仕入From
                            End If
                        End If

                        txt07仕入From.TabIndex = .mintIndex
                        txt07仕入From.TabStop = (.mintTabStop <> 0)
                        txt07仕入To.TabIndex = .mintIndex + 1
                        txt07仕入To.TabStop = (.mintTabStop <> 0)

                        lbl07仕入.Text = .mstrName
                        lbl07仕入.Visible = True
                        txt07仕入From.Visible = True
                        cbo07仕入_F.Visible = True
                        lbl07仕入NmFrom.Visible = True
                        lbl07仕入.Enabled = True
                        txt07仕入From.Enabled = True
                        cbo07仕入_F.Enabled = True
                        lbl07仕入NmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl07仕入から.Visible = True
                            txt07仕入To.Visible = True
                            cbo07仕入_T.Visible = True
                            lbl07仕入NmTo.Visible = True
                            lbl07仕入から.Enabled = True
                            txt07仕入To.Enabled = True
                            cbo07仕入_T.Enabled = True
                            lbl07仕入NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' The note label is shown first, and the inline labels and combos are
                            ' then hidden.
                            lbl07仕入Note.Visible = True
                            lbl07仕入Note.Enabled = True
                            lbl07仕入Note.Text = .mstrNoteContents
                            'from・to
                            lbl07仕入NmFrom.Visible = False
                            ' For the name labels both Visible and Enabled are cleared. For the から
                            ' label and both combos only Visible is cleared, so the combos keep
                            ' the Enabled value set above while hidden. The From and To boxes are
                            ' left as the To flag set them.
                            lbl07仕入NmFrom.Enabled = False
                            cbo07仕入_F.Visible = False
                            lbl07仕入から.Visible = False
                            lbl07仕入NmTo.Visible = False
                            lbl07仕入NmTo.Enabled = False
                            cbo07仕入_T.Visible = False
                        End If


                        ' Only the text boxes get starting values in this row. cbo07仕入_F and
                        ' cbo07仕入_T keep their existing Text.
                        txt07仕入From.Text = .mlngInitFrom
                        txt07仕入To.Text = .mlngInitTo

                        '入力文字数
                        txt07仕入From.NnsMaxByte = .mintNnsMaxByte
                        txt07仕入To.NnsMaxByte = .mintNnsMaxByte
                        txt07仕入From.MaxLength = .mintNnsMaxByte
                        ' The combos get MaxLength here even though this row writes no text into
                        ' them.
                        cbo07仕入_F.MaxLength = .mintNnsMaxByte
                        txt07仕入To.MaxLength = .mintNnsMaxByte
                        cbo07仕入_T.MaxLength = .mintNnsMaxByte

                        txt07仕入From.Tag = C_仕入
                        txt07仕入To.Tag = C_仕入

                        If intStartLine > txt07仕入From.Top Then
                            intStartLine = txt07仕入From.Top
                        End If
                        If intEndLine < txt07仕入From.Top + txt07仕入From.Height Then
                            intEndLine = txt07仕入From.Top + txt07仕入From.Height
                        End If

                    End With
                ' Case 8 repeats the combo-row steps for the メーカー controls and always fills boxes
                ' and combos with the defaults.
                Case 8
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl08メーカー.Left = .mintPosX
                        txt08メーカーFrom.Left = .mintPosX + C_Left_FrTx
                        cbo08メーカー_F.Left = .mintPosX + C_Left_FrCm
                        lbl08メーカーNmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl08メーカーから.Left = .mintPosX + C_Left_Kara
                        txt08メーカーTo.Left = .mintPosX + C_Left_ToTx
                        cbo08メーカー_T.Left = .mintPosX + C_Left_ToCm
                        lbl08メーカーNmTo.Left = .mintPosX + C_Left_ToNm
                        lbl08メーカーNote.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl08メーカー.Top = .mintPosY
                        txt08メーカーFrom.Top = .mintPosY
                        cbo08メーカー_F.Top = .mintPosY
                        lbl08メーカーNmFrom.Top = .mintPosY
                        lbl08メーカーから.Top = .mintPosY
                        txt08メーカーTo.Top = .mintPosY
                        cbo08メーカー_T.Top = .mintPosY
                        lbl08メーカーNmTo.Top = .mintPosY
                        lbl08メーカーNote.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt08メーカーFrom
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt08メーカーFrom
                            End If
                        End If

                        txt08メーカーFrom.TabIndex = .mintIndex
                        txt08メーカーFrom.TabStop = (.mintTabStop <> 0)
                        txt08メーカーTo.TabIndex = .mintIndex + 1
                        txt08メーカーTo.TabStop = (.mintTabStop <> 0)

                        lbl08メーカー.Text = .mstrName
                        lbl08メーカー.Visible = True
                        txt08メーカーFrom.Visible = True
                        cbo08メーカー_F.Visible = True
                        lbl08メーカーNmFrom.Visible = True
                        lbl08メーカー.Enabled = True
                        txt08メーカーFrom.Enabled = True
                        cbo08メーカー_F.Enabled = True
                        lbl08メーカーNmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl08メーカーから.Visible = True
                            txt08メーカーTo.Visible = True
                            cbo08メーカー_T.Visible = True
                            lbl08メーカーNmTo.Visible = True
                            lbl08メーカーから.Enabled = True
                            txt08メーカーTo.Enabled = True
                            cbo08メーカー_T.Enabled = True
                            lbl08メーカーNmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' With a note, this row hides the From box, the From combo, both name
                            ' labels, the から label and the To box.
                            lbl08メーカーNote.Visible = True
                            lbl08メーカーNote.Enabled = True
                            lbl08メーカーNote.Text = .mstrNoteContents
                            'from・to
                            txt08メーカーFrom.Visible = False
                            ' Only the name labels also lose Enabled. The boxes and the From combo
                            ' are hidden but stay enabled. The To combo is left as the To flag set
                            ' it.
                            cbo08メーカー_F.Visible = False
                            lbl08メーカーNmFrom.Visible = False
                            lbl08メーカーNmFrom.Enabled = False
                            lbl08メーカーから.Visible = False
                            txt08メーカーTo.Visible = False
                            lbl08メーカーNmTo.Visible = False
                            lbl08メーカーNmTo.Enabled = False
                        End If


                        ' Starting text is written after the note block, so boxes the note hid
                        ' still end up holding mlngInitFrom and mlngInitTo.
                        txt08メーカーFrom.Text = .mlngInitFrom
                        cbo08メーカー_F.Text = .mlngInitFrom
                        txt08メーカーTo.Text = .mlngInitTo
                        cbo08メーカー_T.Text = .mlngInitTo

                        '入力文字数
                        txt08メーカーFrom.NnsMaxByte = .mintNnsMaxByte
                        txt08メーカーTo.NnsMaxByte = .mintNnsMaxByte
                        txt08メーカーFrom.MaxLength = .mintNnsMaxByte
                        cbo08メーカー_F.MaxLength = .mintNnsMaxByte
                        txt08メーカーTo.MaxLength = .mintNnsMaxByte
                        cbo08メーカー_T.MaxLength = .mintNnsMaxByte

                        txt08メーカーFrom.Tag = C_メーカー
                        txt08メーカーTo.Tag = C_メーカー

                        If intStartLine > txt08メーカーFrom.Top Then
                            intStartLine = txt08メーカーFrom.Top
                        End If
                        If intEndLine < txt08メーカーFrom.Top + txt08メーカーFrom.Height Then
                            intEndLine = txt08メーカーFrom.Top + txt08メーカーFrom.Height
                        End If

                    End With
                ' Case 9 repeats the combo-row steps for the クラス controls.
                Case 9
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl09クラス.Left = .mintPosX
                        txt09クラスFrom.Left = .mintPosX + C_Left_FrTx
                        cbo09クラス_F.Left = .mintPosX + C_Left_FrCm
                        lbl09クラスNmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl09クラスから.Left = .mintPosX + C_Left_Kara
                        txt09クラスTo.Left = .mintPosX + C_Left_ToTx
                        cbo09クラス_T.Left = .mintPosX + C_Left_ToCm
                        lbl09クラスNmTo.Left = .mintPosX + C_Left_ToNm
                        lbl09クラスNote.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl09クラス.Top = .mintPosY
                        txt09クラスFrom.Top = .mintPosY
                        cbo09クラス_F.Top = .mintPosY
                        lbl09クラスNmFrom.Top = .mintPosY
                        lbl09クラスから.Top = .mintPosY
                        txt09クラスTo.Top = .mintPosY
                        cbo09クラス_T.Top = .mintPosY
                        lbl09クラスNmTo.Top = .mintPosY
                        lbl09クラスNote.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt09クラスFrom
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt09クラスFrom
                            End If
                        End If

                        txt09クラスFrom.TabIndex = .mintIndex
                        txt09クラスFrom.TabStop = (.mintTabStop <> 0)
                        txt09クラスTo.TabIndex = .mintIndex + 1
                        txt09クラスTo.TabStop = (.mintTabStop <> 0)

                        lbl09クラス.Text = .mstrName
                        lbl09クラス.Visible = True
                        txt09クラスFrom.Visible = True
                        cbo09クラス_F.Visible = True
                        lbl09クラスNmFrom.Visible = True
                        lbl09クラス.Enabled = True
                        txt09クラスFrom.Enabled = True
                        cbo09クラス_F.Enabled = True
                        lbl09クラスNmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl09クラスから.Visible = True
                            txt09クラスTo.Visible = True
                            cbo09クラス_T.Visible = True
                            lbl09クラスNmTo.Visible = True
                            lbl09クラスから.Enabled = True
                            txt09クラスTo.Enabled = True
                            cbo09クラス_T.Enabled = True
                            lbl09クラスNmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' The note hide list is the same as case 8's, plus the To combo.
                            lbl09クラスNote.Visible = True
                            lbl09クラスNote.Enabled = True
                            lbl09クラスNote.Text = .mstrNoteContents
                            'from・to
                            txt09クラスFrom.Visible = False
                            ' Apart from the name labels, the hidden controls only lose Visible
                            ' and keep the Enabled = True set above.
                            cbo09クラス_F.Visible = False
                            lbl09クラスNmFrom.Visible = False
                            lbl09クラスNmFrom.Enabled = False
                            lbl09クラスから.Visible = False
                            txt09クラスTo.Visible = False
                            cbo09クラス_T.Visible = False
                            lbl09クラスNmTo.Visible = False
                            lbl09クラスNmTo.Enabled = False
                        End If


                        ' As in cases 4 to 8, both combos mirror their boxes' starting values.
                        txt09クラスFrom.Text = .mlngInitFrom
                        cbo09クラス_F.Text = .mlngInitFrom
                        txt09クラスTo.Text = .mlngInitTo
                        cbo09クラス_T.Text = .mlngInitTo

                        '入力文字数
                        txt09クラスFrom.NnsMaxByte = .mintNnsMaxByte
                        txt09クラスTo.NnsMaxByte = .mintNnsMaxByte
                        txt09クラスFrom.MaxLength = .mintNnsMaxByte
                        cbo09クラス_F.MaxLength = .mintNnsMaxByte
                        txt09クラスTo.MaxLength = .mintNnsMaxByte
                        cbo09クラス_T.MaxLength = .mintNnsMaxByte

                        txt09クラスFrom.Tag = C_クラス
                        txt09クラスTo.Tag = C_クラス

                        If intStartLine > txt09クラスFrom.Top Then
                            intStartLine = txt09クラスFrom.Top
                        End If
                        If intEndLine < txt09クラスFrom.Top + txt09クラスFrom.Height Then
                            intEndLine = txt09クラスFrom.Top + txt09クラスFrom.Height
                        End If

                    End With
                ' From case 10 on, rows have no combo boxes. Each consists of the caption, two
                ' boxes, two name labels, the から label and the note label.
                Case 10
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl10商品.Left = .mintPosX
                        txt10商品From.Left = .mintPosX + C_Left_FrTx
                        lbl10商品NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl10商品から.Left = .mintPosX + C_Left_Kara
                        txt10商品To.Left = .mintPosX + C_Left_ToTx
                        lbl10商品NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl10商品Note.Left = .mintPosX + C_Left_FrTx

                        lbl10商品.Top = .mintPosY
                        txt10商品From.Top = .mintPosY
                        lbl10商品NmFrom.Top = .mintPosY
                        lbl10商品から.Top = .mintPosY
                        txt10商品To.Top = .mintPosY
                        lbl10商品NmTo.Top = .mintPosY
                        lbl10商品Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt10商品From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt10商品From
                            End If
                        End If

                        txt10商品From.TabIndex = .mintIndex
                        txt10商品From.TabStop = (.mintTabStop <> 0)
                        txt10商品To.TabIndex = .mintIndex + 1
                        txt10商品To.TabStop = (.mintTabStop <> 0)

                        lbl10商品.Text = .mstrName
                        lbl10商品.Visible = True
                        lbl10商品NmFrom.Visible = True
                        txt10商品From.Visible = True
                        lbl10商品.Enabled = True
                        lbl10商品NmFrom.Enabled = True
                        txt10商品From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl10商品NmTo.Visible = True
                            lbl10商品から.Visible = True
                            txt10商品To.Visible = True
                            lbl10商品NmTo.Enabled = True
                            lbl10商品から.Enabled = True
                            txt10商品To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            ' As in cases 1 and 2, the note here only replaces the name labels, so
                            ' both boxes stay usable beside it.
                            lbl10商品Note.Visible = True
                            lbl10商品Note.Enabled = True
                            lbl10商品Note.Text = .mstrNoteContents
                            lbl10商品NmFrom.Visible = False
                            lbl10商品NmFrom.Enabled = False
                            lbl10商品NmTo.Visible = False
                            lbl10商品NmTo.Enabled = False
                        End If

                        ' The defaults are written as text into both boxes. A To box hidden
                        ' because the To flag is not 1 still receives mlngInitTo.
                        txt10商品From.Text = .mlngInitFrom
                        txt10商品To.Text = .mlngInitTo

                        '入力文字数
                        txt10商品From.NnsMaxByte = .mintNnsMaxByte
                        txt10商品To.NnsMaxByte = .mintNnsMaxByte
                        txt10商品From.MaxLength = .mintNnsMaxByte
                        txt10商品To.MaxLength = .mintNnsMaxByte

                        txt10商品From.Tag = C_商品
                        txt10商品To.Tag = C_商品

                        If intStartLine > txt10商品From.Top Then
                            intStartLine = txt10商品From.Top
                        End If
                        If intEndLine < txt10商品From.Top + txt10商品From.Height Then
                            intEndLine = txt10商品From.Top + txt10商品From.Height
                        End If

                    End With
                ' Case 11 sets positions in a different order, boxes and から label first and the
                ' name and note labels after. Each control still gets the usual offset, so the
                ' resulting layout matches the common pattern.
                Case 11
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl11担当.Left = .mintPosX
                        txt11担当From.Left = .mintPosX + C_Left_FrTx
                        lbl11担当から.Left = .mintPosX + C_Left_Kara
                        txt11担当To.Left = .mintPosX + C_Left_ToTx

                        lbl11担当.Top = .mintPosY
                        txt11担当From.Top = .mintPosY
                        lbl11担当から.Top = .mintPosY
                        txt11担当To.Top = .mintPosY

                        ' The name labels use the same C_Left_FrNm and C_Left_ToNm offsets as
                        ' earlier rows, even though they are positioned after the boxes here.
                        lbl11担当NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl11担当NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl11担当Note.Left = .mintPosX + C_Left_FrTx

                        lbl11担当NmFrom.Top = .mintPosY
                        lbl11担当NmTo.Top = .mintPosY
                        lbl11担当Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt11担当From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt11担当From
                            End If
                        End If

                        txt11担当From.TabIndex = .mintIndex
                        txt11担当From.TabStop = (.mintTabStop <> 0)
                        txt11担当To.TabIndex = .mintIndex + 1
                        txt11担当To.TabStop = (.mintTabStop <> 0)

                        lbl11担当.Text = .mstrName
                        lbl11担当.Visible = True
                        lbl11担当NmFrom.Visible = True
                        txt11担当From.Visible = True
                        lbl11担当.Enabled = True
                        lbl11担当NmFrom.Enabled = True
                        txt11担当From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then

                            ' The To side appears as a unit: name label, から label and box
                            ' together, then the same three enabled.
                            lbl11担当NmTo.Visible = True
                            lbl11担当から.Visible = True
                            txt11担当To.Visible = True

                            lbl11担当NmTo.Enabled = True
                            lbl11担当から.Enabled = True
                            txt11担当To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl11担当Note.Visible = True
                            lbl11担当Note.Enabled = True
                            lbl11担当Note.Text = .mstrNoteContents
                            lbl11担当NmFrom.Visible = False
                            lbl11担当NmFrom.Enabled = False
                            lbl11担当NmTo.Visible = False
                            lbl11担当NmTo.Enabled = False
                        End If

                        ' Starting values are written unconditionally. Unlike the 店舗 row, this row
                        ' has no rule that replaces them.
                        txt11担当From.Text = .mlngInitFrom
                        txt11担当To.Text = .mlngInitTo

                        '入力文字数
                        txt11担当From.NnsMaxByte = .mintNnsMaxByte
                        txt11担当To.NnsMaxByte = .mintNnsMaxByte
                        txt11担当From.MaxLength = .mintNnsMaxByte
                        txt11担当To.MaxLength = .mintNnsMaxByte

                        txt11担当From.Tag = C_担当
                        txt11担当To.Tag = C_担当

                        If intStartLine > txt11担当From.Top Then
                            intStartLine = txt11担当From.Top
                        End If
                        If intEndLine < txt11担当From.Top + txt11担当From.Height Then
                            intEndLine = txt11担当From.Top + txt11担当From.Height
                        End If

                    End With
                ' Case 12 follows the case 11 ordering for the 顧客 controls, writes the defaults
                ' into both boxes, and tags them with C_顧客.
                Case 12
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl12顧客.Left = .mintPosX
                        txt12顧客From.Left = .mintPosX + C_Left_FrTx
                        lbl12顧客から.Left = .mintPosX + C_Left_Kara
                        txt12顧客To.Left = .mintPosX + C_Left_ToTx

                        lbl12顧客.Top = .mintPosY
                        txt12顧客From.Top = .mintPosY
                        lbl12顧客から.Top = .mintPosY
                        txt12顧客To.Top = .mintPosY

                        lbl12顧客NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl12顧客NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl12顧客Note.Left = .mintPosX + C_Left_FrTx

                        lbl12顧客NmFrom.Top = .mintPosY
                        lbl12顧客NmTo.Top = .mintPosY
                        lbl12顧客Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt12顧客From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt12顧客From
                            End If
                        End If

                        ' Example: mintIndex 7 gives the From box index 7 and the To box 8. A row
                        ' configured at 8 would clash with this To box.
                        txt12顧客From.TabIndex = .mintIndex
                        txt12顧客From.TabStop = (.mintTabStop <> 0)
                        txt12顧客To.TabIndex = .mintIndex + 1
                        txt12顧客To.TabStop = (.mintTabStop <> 0)

                        lbl12顧客.Text = .mstrName
                        lbl12顧客.Visible = True
                        lbl12顧客NmFrom.Visible = True
                        txt12顧客From.Visible = True
                        lbl12顧客.Enabled = True
                        lbl12顧客NmFrom.Enabled = True
                        txt12顧客From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then

                            lbl12顧客NmTo.Visible = True
                            lbl12顧客から.Visible = True
                            txt12顧客To.Visible = True

                            lbl12顧客NmTo.Enabled = True
                            lbl12顧客から.Enabled = True
                            txt12顧客To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl12顧客Note.Visible = True
                            lbl12顧客Note.Enabled = True
                            lbl12顧客Note.Text = .mstrNoteContents
                            lbl12顧客NmFrom.Visible = False
                            lbl12顧客NmFrom.Enabled = False
                            lbl12顧客NmTo.Visible = False
                            lbl12顧客NmTo.Enabled = False
                        End If

                        txt12顧客From.Text = .mlngInitFrom
                        txt12顧客To.Text = .mlngInitTo

                        '入力文字数
                        txt12顧客From.NnsMaxByte = .mintNnsMaxByte
                        txt12顧客To.NnsMaxByte = .mintNnsMaxByte
                        txt12顧客From.MaxLength = .mintNnsMaxByte
                        txt12顧客To.MaxLength = .mintNnsMaxByte

                        txt12顧客From.Tag = C_顧客
                        txt12顧客To.Tag = C_顧客

                        If intStartLine > txt12顧客From.Top Then
                            intStartLine = txt12顧客From.Top
                        End If
                        If intEndLine < txt12顧客From.Top + txt12顧客From.Height Then
                            intEndLine = txt12顧客From.Top + txt12顧客From.Height
                        End If

                    End With
                ' Case 13 repeats the text-only row for the 客層 controls. Its note hides only the
                ' name labels.
                Case 13
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl13客層.Left = .mintPosX
                        txt13客層From.Left = .mintPosX + C_Left_FrTx
                        lbl13客層から.Left = .mintPosX + C_Left_Kara
                        txt13客層To.Left = .mintPosX + C_Left_ToTx

                        lbl13客層.Top = .mintPosY
                        txt13客層From.Top = .mintPosY
                        lbl13客層から.Top = .mintPosY
                        txt13客層To.Top = .mintPosY

                        lbl13客層NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl13客層NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl13客層Note.Left = .mintPosX + C_Left_FrTx

                        lbl13客層NmFrom.Top = .mintPosY
                        lbl13客層NmTo.Top = .mintPosY
                        lbl13客層Note.Top = .mintPosY + C_Top_Note

                        ' A row at index 3 only overrides an index-1 row that comes earlier in
                        ' case order. If the index-1 row has a higher case number, it runs later
                        ' and wins instead.
                        If .mintIndex = 1 Then
                            mTxtBox = txt13客層From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt13客層From
                            End If
                        End If

                        txt13客層From.TabIndex = .mintIndex
                        txt13客層From.TabStop = (.mintTabStop <> 0)
                        txt13客層To.TabIndex = .mintIndex + 1
                        txt13客層To.TabStop = (.mintTabStop <> 0)

                        lbl13客層.Text = .mstrName
                        lbl13客層.Visible = True
                        lbl13客層NmFrom.Visible = True
                        txt13客層From.Visible = True
                        lbl13客層.Enabled = True
                        lbl13客層NmFrom.Enabled = True
                        txt13客層From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then

                            lbl13客層NmTo.Visible = True
                            lbl13客層から.Visible = True
                            txt13客層To.Visible = True

                            lbl13客層NmTo.Enabled = True
                            lbl13客層から.Enabled = True
                            txt13客層To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl13客層Note.Visible = True
                            lbl13客層Note.Enabled = True
                            lbl13客層Note.Text = .mstrNoteContents
                            lbl13客層NmFrom.Visible = False
                            lbl13客層NmFrom.Enabled = False
                            lbl13客層NmTo.Visible = False
                            lbl13客層NmTo.Enabled = False
                        End If

                        txt13客層From.Text = .mlngInitFrom
                        txt13客層To.Text = .mlngInitTo

                        '入力文字数
                        txt13客層From.NnsMaxByte = .mintNnsMaxByte
                        txt13客層To.NnsMaxByte = .mintNnsMaxByte
                        txt13客層From.MaxLength = .mintNnsMaxByte
                        txt13客層To.MaxLength = .mintNnsMaxByte

                        txt13客層From.Tag = C_客層
                        txt13客層To.Tag = C_客層

                        If intStartLine > txt13客層From.Top Then
                            intStartLine = txt13客層From.Top
                        End If
                        If intEndLine < txt13客層From.Top + txt13客層From.Height Then
                            intEndLine = txt13客層From.Top + txt13客層From.Height
                        End If

                    End With
                ' Case 14 repeats the text-only row for the 酒級 controls, with the same positioning
                ' order as case 11.
                Case 14
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl14酒級.Left = .mintPosX
                        txt14酒級From.Left = .mintPosX + C_Left_FrTx
                        lbl14酒級から.Left = .mintPosX + C_Left_Kara
                        txt14酒級To.Left = .mintPosX + C_Left_ToTx

                        lbl14酒級.Top = .mintPosY
                        txt14酒級From.Top = .mintPosY
                        lbl14酒級から.Top = .mintPosY
                        txt14酒級To.Top = .mintPosY

                        lbl14酒級NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl14酒級NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl14酒級Note.Left = .mintPosX + C_Left_FrTx

                        lbl14酒級NmFrom.Top = .mintPosY
                        lbl14酒級NmTo.Top = .mintPosY
                        lbl14酒級Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt14酒級From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt14酒級From
                            End If
                        End If

                        ' A mintTabStop of 2 counts as on just like 1, because only zero turns it
                        ' off.
                        txt14酒級From.TabIndex = .mintIndex
                        txt14酒級From.TabStop = (.mintTabStop <> 0)
                        txt14酒級To.TabIndex = .mintIndex + 1
                        txt14酒級To.TabStop = (.mintTabStop <> 0)

                        lbl14酒級.Text = .mstrName
                        lbl14酒級.Visible = True
                        lbl14酒級NmFrom.Visible = True
                        txt14酒級From.Visible = True
                        lbl14酒級.Enabled = True
                        lbl14酒級NmFrom.Enabled = True
                        txt14酒級From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl14酒級NmTo.Visible = True
                            lbl14酒級から.Visible = True
                            txt14酒級To.Visible = True
                            lbl14酒級NmTo.Enabled = True
                            lbl14酒級から.Enabled = True
                            txt14酒級To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl14酒級Note.Visible = True
                            lbl14酒級Note.Enabled = True
                            lbl14酒級Note.Text = .mstrNoteContents
                            lbl14酒級NmFrom.Visible = False
                            lbl14酒級NmFrom.Enabled = False
                            lbl14酒級NmTo.Visible = False
                            lbl14酒級NmTo.Enabled = False
                        End If

                        txt14酒級From.Text = .mlngInitFrom
                        txt14酒級To.Text = .mlngInitTo

                        '入力文字数
                        txt14酒級From.NnsMaxByte = .mintNnsMaxByte
                        txt14酒級To.NnsMaxByte = .mintNnsMaxByte
                        txt14酒級From.MaxLength = .mintNnsMaxByte
                        txt14酒級To.MaxLength = .mintNnsMaxByte

                        txt14酒級From.Tag = C_酒級
                        txt14酒級To.Tag = C_酒級

                        ' Example: a From box at Top 150 with Height 22 raises intEndLine to 172
                        ' unless an earlier row already reached below that.
                        If intStartLine > txt14酒級From.Top Then
                            intStartLine = txt14酒級From.Top
                        End If
                        If intEndLine < txt14酒級From.Top + txt14酒級From.Height Then
                            intEndLine = txt14酒級From.Top + txt14酒級From.Height
                        End If

                    End With
                ' Case 15 repeats the text-only row for the レジ番号 controls.
                Case 15
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl15レジ番号.Left = .mintPosX
                        txt15レジ番号From.Left = .mintPosX + C_Left_FrTx
                        lbl15レジ番号から.Left = .mintPosX + C_Left_Kara
                        txt15レジ番号To.Left = .mintPosX + C_Left_ToTx

                        lbl15レジ番号.Top = .mintPosY
                        txt15レジ番号From.Top = .mintPosY
                        lbl15レジ番号から.Top = .mintPosY
                        txt15レジ番号To.Top = .mintPosY

                        lbl15レジ番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl15レジ番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl15レジ番号Note.Left = .mintPosX + C_Left_FrTx

                        lbl15レジ番号NmFrom.Top = .mintPosY
                        lbl15レジ番号NmTo.Top = .mintPosY
                        lbl15レジ番号Note.Top = .mintPosY + C_Top_Note

                        ' When gintIni店舗 is 0 or 99999, only a row at index 1 can claim mTxtBox. A
                        ' row at index 3 then sets nothing.
                        If .mintIndex = 1 Then
                            mTxtBox = txt15レジ番号From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt15レジ番号From
                            End If
                        End If

                        txt15レジ番号From.TabIndex = .mintIndex
                        txt15レジ番号From.TabStop = (.mintTabStop <> 0)
                        txt15レジ番号To.TabIndex = .mintIndex + 1
                        txt15レジ番号To.TabStop = (.mintTabStop <> 0)

                        lbl15レジ番号.Text = .mstrName
                        lbl15レジ番号.Visible = True
                        lbl15レジ番号NmFrom.Visible = True
                        txt15レジ番号From.Visible = True
                        lbl15レジ番号.Enabled = True
                        lbl15レジ番号NmFrom.Enabled = True
                        txt15レジ番号From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl15レジ番号NmTo.Visible = True
                            lbl15レジ番号から.Visible = True
                            txt15レジ番号To.Visible = True
                            lbl15レジ番号NmTo.Enabled = True
                            lbl15レジ番号から.Enabled = True
                            txt15レジ番号To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl15レジ番号Note.Visible = True
                            lbl15レジ番号Note.Enabled = True
                            lbl15レジ番号Note.Text = .mstrNoteContents
                            lbl15レジ番号NmFrom.Visible = False
                            lbl15レジ番号NmFrom.Enabled = False
                            lbl15レジ番号NmTo.Visible = False
                            lbl15レジ番号NmTo.Enabled = False
                        End If

                        txt15レジ番号From.Text = .mlngInitFrom
                        txt15レジ番号To.Text = .mlngInitTo

                        '入力文字数
                        txt15レジ番号From.NnsMaxByte = .mintNnsMaxByte
                        txt15レジ番号To.NnsMaxByte = .mintNnsMaxByte
                        txt15レジ番号From.MaxLength = .mintNnsMaxByte
                        txt15レジ番号To.MaxLength = .mintNnsMaxByte

                        txt15レジ番号From.Tag = C_レジ番号
                        txt15レジ番号To.Tag = C_レジ番号

                        If intStartLine > txt15レジ番号From.Top Then
                            intStartLine = txt15レジ番号From.Top
                        End If
                        If intEndLine < txt15レジ番号From.Top + txt15レジ番号From.Height Then
                            intEndLine = txt15レジ番号From.Top + txt15レジ番号From.Height
                        End If

                    End With
                ' Case 16 uses the case 1 ordering, all Left values and then all Top values, for
                ' the 棚番号 controls. The outcome is the same as the other text-only rows.
                Case 16
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl16棚番号.Left = .mintPosX
                        txt16棚番号From.Left = .mintPosX + C_Left_FrTx
                        lbl16棚番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl16棚番号から.Left = .mintPosX + C_Left_Kara
                        txt16棚番号To.Left = .mintPosX + C_Left_ToTx
                        lbl16棚番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl16棚番号Note.Left = .mintPosX + C_Left_FrTx
                        ' コントロール配置
                        lbl16棚番号.Top = .mintPosY
                        txt16棚番号From.Top = .mintPosY
                        lbl16棚番号NmFrom.Top = .mintPosY
                        lbl16棚番号から.Top = .mintPosY
                        txt16棚番号To.Top = .mintPosY
                        lbl16棚番号NmTo.Top = .mintPosY
                        lbl16棚番号Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt16棚番号From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt16棚番号From
                            End If
                        End If
                        txt16棚番号From.TabIndex = .mintIndex
                        txt16棚番号From.TabStop = (.mintTabStop <> 0)
                        txt16棚番号To.TabIndex = .mintIndex + 1
                        txt16棚番号To.TabStop = (.mintTabStop <> 0)

                        lbl16棚番号.Text = .mstrName
                        lbl16棚番号.Visible = True
                        lbl16棚番号NmFrom.Visible = True
                        txt16棚番号From.Visible = True
                        lbl16棚番号.Enabled = True
                        lbl16棚番号NmFrom.Enabled = True
                        txt16棚番号From.Enabled = True
                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl16棚番号NmTo.Visible = True
                            lbl16棚番号から.Visible = True
                            txt16棚番号To.Visible = True
                            lbl16棚番号NmTo.Enabled = True
                            lbl16棚番号から.Enabled = True
                            txt16棚番号To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl16棚番号Note.Visible = True
                            lbl16棚番号Note.Enabled = True
                            lbl16棚番号Note.Text = .mstrNoteContents
                            lbl16棚番号NmFrom.Visible = False
                            lbl16棚番号NmFrom.Enabled = False
                            lbl16棚番号NmTo.Visible = False
                            lbl16棚番号NmTo.Enabled = False
                        End If


                        txt16棚番号From.Text = .mlngInitFrom
                        txt16棚番号To.Text = .mlngInitTo

                        '入力文字数
                        txt16棚番号From.NnsMaxByte = .mintNnsMaxByte
                        txt16棚番号To.NnsMaxByte = .mintNnsMaxByte
                        txt16棚番号From.MaxLength = .mintNnsMaxByte
                        txt16棚番号To.MaxLength = .mintNnsMaxByte
                        ' Tag follows the limits directly. Both boxes share C_棚番号.
                        txt16棚番号From.Tag = C_棚番号
                        txt16棚番号To.Tag = C_棚番号

                        If intStartLine > txt16棚番号From.Top Then
                            intStartLine = txt16棚番号From.Top
                        End If
                        If intEndLine < txt16棚番号From.Top + txt16棚番号From.Height Then
                            intEndLine = txt16棚番号From.Top + txt16棚番号From.Height
                        End If

                    End With
                ' Case 17 repeats the text-only row for the 端末番号 controls, including starting
                ' values from the row's defaults.
                Case 17
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl17端末番号.Left = .mintPosX
                        txt17端末番号From.Left = .mintPosX + C_Left_FrTx
                        lbl17端末番号から.Left = .mintPosX + C_Left_Kara
                        txt17端末番号To.Left = .mintPosX + C_Left_ToTx

                        lbl17端末番号.Top = .mintPosY
                        txt17端末番号From.Top = .mintPosY
                        lbl17端末番号から.Top = .mintPosY
                        txt17端末番号To.Top = .mintPosY

                        lbl17端末番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl17端末番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl17端末番号Note.Left = .mintPosX + C_Left_FrTx

                        lbl17端末番号NmFrom.Top = .mintPosY
                        lbl17端末番号NmTo.Top = .mintPosY
                        lbl17端末番号Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt17端末番号From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt17端末番号From
                            End If
                        End If

                        txt17端末番号From.TabIndex = .mintIndex
                        txt17端末番号From.TabStop = (.mintTabStop <> 0)
                        txt17端末番号To.TabIndex = .mintIndex + 1
                        txt17端末番号To.TabStop = (.mintTabStop <> 0)

                        lbl17端末番号.Text = .mstrName
                        lbl17端末番号.Visible = True
                        lbl17端末番号NmFrom.Visible = True
                        txt17端末番号From.Visible = True
                        lbl17端末番号.Enabled = True
                        lbl17端末番号NmFrom.Enabled = True
                        txt17端末番号From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl17端末番号NmTo.Visible = True
                            lbl17端末番号から.Visible = True
                            txt17端末番号To.Visible = True
                            lbl17端末番号NmTo.Enabled = True
                            lbl17端末番号から.Enabled = True
                            txt17端末番号To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl17端末番号Note.Visible = True
                            lbl17端末番号Note.Enabled = True
                            lbl17端末番号Note.Text = .mstrNoteContents
                            lbl17端末番号NmFrom.Visible = False
                            lbl17端末番号NmFrom.Enabled = False
                            lbl17端末番号NmTo.Visible = False
                            lbl17端末番号NmTo.Enabled = False
                        End If

                        txt17端末番号From.Text = .mlngInitFrom
                        txt17端末番号To.Text = .mlngInitTo

                        '入力文字数
                        txt17端末番号From.NnsMaxByte = .mintNnsMaxByte
                        txt17端末番号To.NnsMaxByte = .mintNnsMaxByte
                        txt17端末番号From.MaxLength = .mintNnsMaxByte
                        txt17端末番号To.MaxLength = .mintNnsMaxByte

                        txt17端末番号From.Tag = C_端末番号
                        txt17端末番号To.Tag = C_端末番号

                        If intStartLine > txt17端末番号From.Top Then
                            intStartLine = txt17端末番号From.Top
                        End If
                        If intEndLine < txt17端末番号From.Top + txt17端末番号From.Height Then
                            intEndLine = txt17端末番号From.Top + txt17端末番号From.Height
                        End If

                    End With
                ' Case 18 repeats the text-only row for the 区分 controls. Its Tag is C_区分.
                Case 18
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl18区分.Left = .mintPosX
                        txt18区分From.Left = .mintPosX + C_Left_FrTx
                        lbl18区分から.Left = .mintPosX + C_Left_Kara
                        txt18区分To.Left = .mintPosX + C_Left_ToTx

                        lbl18区分.Top = .mintPosY
                        txt18区分From.Top = .mintPosY
                        lbl18区分から.Top = .mintPosY
                        txt18区分To.Top = .mintPosY

                        lbl18区分NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl18区分NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl18区分Note.Left = .mintPosX + C_Left_FrTx

                        lbl18区分NmFrom.Top = .mintPosY
                        lbl18区分NmTo.Top = .mintPosY
                        lbl18区分Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt18区分From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt18区分From
                            End If
                        End If

                        txt18区分From.TabIndex = .mintIndex
                        txt18区分From.TabStop = (.mintTabStop <> 0)
                        txt18区分To.TabIndex = .mintIndex + 1
                        txt18区分To.TabStop = (.mintTabStop <> 0)

                        lbl18区分.Text = .mstrName
                        lbl18区分.Visible = True
                        lbl18区分NmFrom.Visible = True
                        txt18区分From.Visible = True
                        lbl18区分.Enabled = True
                        lbl18区分NmFrom.Enabled = True
                        txt18区分From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl18区分NmTo.Visible = True
                            lbl18区分から.Visible = True
                            txt18区分To.Visible = True
                            lbl18区分NmTo.Enabled = True
                            lbl18区分から.Enabled = True
                            txt18区分To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl18区分Note.Visible = True
                            lbl18区分Note.Enabled = True
                            lbl18区分Note.Text = .mstrNoteContents
                            lbl18区分NmFrom.Visible = False
                            lbl18区分NmFrom.Enabled = False
                            lbl18区分NmTo.Visible = False
                            lbl18区分NmTo.Enabled = False
                        End If

                        txt18区分From.Text = .mlngInitFrom
                        txt18区分To.Text = .mlngInitTo

                        '入力文字数
                        txt18区分From.NnsMaxByte = .mintNnsMaxByte
                        txt18区分To.NnsMaxByte = .mintNnsMaxByte
                        txt18区分From.MaxLength = .mintNnsMaxByte
                        txt18区分To.MaxLength = .mintNnsMaxByte

                        txt18区分From.Tag = C_区分
                        txt18区分To.Tag = C_区分

                        If intStartLine > txt18区分From.Top Then
                            intStartLine = txt18区分From.Top
                        End If
                        If intEndLine < txt18区分From.Top + txt18区分From.Height Then
                            intEndLine = txt18区分From.Top + txt18区分From.Height
                        End If

                    End With
                ' Case 19 repeats the text-only row for the 振替区分 controls.
                Case 19
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl19振替区分.Left = .mintPosX
                        txt19振替区分From.Left = .mintPosX + C_Left_FrTx
                        lbl19振替区分から.Left = .mintPosX + C_Left_Kara
                        txt19振替区分To.Left = .mintPosX + C_Left_ToTx

                        lbl19振替区分.Top = .mintPosY
                        txt19振替区分From.Top = .mintPosY
                        lbl19振替区分から.Top = .mintPosY
                        txt19振替区分To.Top = .mintPosY

                        lbl19振替区分NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl19振替区分NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl19振替区分Note.Left = .mintPosX + C_Left_FrTx

                        lbl19振替区分NmFrom.Top = .mintPosY
                        lbl19振替区分NmTo.Top = .mintPosY
                        lbl19振替区分Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt19振替区分From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt19振替区分From
                            End If
                        End If

                        txt19振替区分From.TabIndex = .mintIndex
                        txt19振替区分From.TabStop = (.mintTabStop <> 0)
                        txt19振替区分To.TabIndex = .mintIndex + 1
                        txt19振替区分To.TabStop = (.mintTabStop <> 0)

                        lbl19振替区分.Text = .mstrName
                        lbl19振替区分.Visible = True
                        lbl19振替区分NmFrom.Visible = True
                        txt19振替区分From.Visible = True
                        lbl19振替区分.Enabled = True
                        lbl19振替区分NmFrom.Enabled = True
                        txt19振替区分From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl19振替区分NmTo.Visible = True
                            lbl19振替区分から.Visible = True
                            txt19振替区分To.Visible = True
                            lbl19振替区分NmTo.Enabled = True
                            lbl19振替区分から.Enabled = True
                            txt19振替区分To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl19振替区分Note.Visible = True
                            lbl19振替区分Note.Enabled = True
                            lbl19振替区分Note.Text = .mstrNoteContents
                            lbl19振替区分NmFrom.Visible = False
                            lbl19振替区分NmFrom.Enabled = False
                            lbl19振替区分NmTo.Visible = False
                            lbl19振替区分NmTo.Enabled = False
                        End If

                        txt19振替区分From.Text = .mlngInitFrom
                        txt19振替区分To.Text = .mlngInitTo

                        '入力文字数
                        txt19振替区分From.NnsMaxByte = .mintNnsMaxByte
                        txt19振替区分To.NnsMaxByte = .mintNnsMaxByte
                        txt19振替区分From.MaxLength = .mintNnsMaxByte
                        txt19振替区分To.MaxLength = .mintNnsMaxByte

                        txt19振替区分From.Tag = C_振替区分
                        txt19振替区分To.Tag = C_振替区分

                        If intStartLine > txt19振替区分From.Top Then
                            intStartLine = txt19振替区分From.Top
                        End If
                        If intEndLine < txt19振替区分From.Top + txt19振替区分From.Height Then
                            intEndLine = txt19振替区分From.Top + txt19振替区分From.Height
                        End If

                    End With
                ' Case 20 repeats the text-only row for the 伝票番号 controls.
                Case 20
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl20伝票番号.Left = .mintPosX
                        txt20伝票番号From.Left = .mintPosX + C_Left_FrTx
                        lbl20伝票番号から.Left = .mintPosX + C_Left_Kara
                        txt20伝票番号To.Left = .mintPosX + C_Left_ToTx

                        lbl20伝票番号.Top = .mintPosY
                        txt20伝票番号From.Top = .mintPosY
                        lbl20伝票番号から.Top = .mintPosY
                        txt20伝票番号To.Top = .mintPosY

                        lbl20伝票番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl20伝票番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl20伝票番号Note.Left = .mintPosX + C_Left_FrTx

                        lbl20伝票番号NmFrom.Top = .mintPosY
                        lbl20伝票番号NmTo.Top = .mintPosY
                        lbl20伝票番号Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt20伝票番号From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt20伝票番号From
                            End If
                        End If

                        txt20伝票番号From.TabIndex = .mintIndex
                        txt20伝票番号From.TabStop = (.mintTabStop <> 0)
                        txt20伝票番号To.TabIndex = .mintIndex + 1
                        txt20伝票番号To.TabStop = (.mintTabStop <> 0)

                        ' The caption is set before the To and note flags are read, so it is shown
                        ' whatever those flags say.
                        lbl20伝票番号.Text = .mstrName
                        lbl20伝票番号.Visible = True
                        lbl20伝票番号NmFrom.Visible = True
                        txt20伝票番号From.Visible = True
                        lbl20伝票番号.Enabled = True
                        lbl20伝票番号NmFrom.Enabled = True
                        txt20伝票番号From.Enabled = True


                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl20伝票番号NmTo.Visible = True
                            lbl20伝票番号から.Visible = True
                            txt20伝票番号To.Visible = True
                            lbl20伝票番号NmTo.Enabled = True
                            lbl20伝票番号から.Enabled = True
                            txt20伝票番号To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl20伝票番号Note.Visible = True
                            lbl20伝票番号Note.Enabled = True
                            lbl20伝票番号Note.Text = .mstrNoteContents
                            lbl20伝票番号NmFrom.Visible = False
                            lbl20伝票番号NmFrom.Enabled = False
                            lbl20伝票番号NmTo.Visible = False
                            lbl20伝票番号NmTo.Enabled = False
                        End If

                        txt20伝票番号From.Text = .mlngInitFrom
                        txt20伝票番号To.Text = .mlngInitTo

                        '入力文字数
                        txt20伝票番号From.NnsMaxByte = .mintNnsMaxByte
                        txt20伝票番号To.NnsMaxByte = .mintNnsMaxByte
                        txt20伝票番号From.MaxLength = .mintNnsMaxByte
                        txt20伝票番号To.MaxLength = .mintNnsMaxByte

                        txt20伝票番号From.Tag = C_伝票番号
                        txt20伝票番号To.Tag = C_伝票番号

                        If intStartLine > txt20伝票番号From.Top Then
                            intStartLine = txt20伝票番号From.Top
                        End If
                        If intEndLine < txt20伝票番号From.Top + txt20伝票番号From.Height Then
                            intEndLine = txt20伝票番号From.Top + txt20伝票番号From.Height
                        End If

                    End With
                ' Case 21 repeats the text-only row for the 特売 controls.
                Case 21
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl21特売.Left = .mintPosX
                        txt21特売From.Left = .mintPosX + C_Left_FrTx
                        lbl21特売から.Left = .mintPosX + C_Left_Kara
                        txt21特売To.Left = .mintPosX + C_Left_ToTx

                        lbl21特売.Top = .mintPosY
                        txt21特売From.Top = .mintPosY
                        lbl21特売から.Top = .mintPosY
                        txt21特売To.Top = .mintPosY

                        lbl21特売NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl21特売NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl21特売Note.Left = .mintPosX + C_Left_FrTx

                        lbl21特売NmFrom.Top = .mintPosY
                        lbl21特売NmTo.Top = .mintPosY
                        lbl21特売Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt21特売From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt21特売From
                            End If
                        End If

                        txt21特売From.TabIndex = .mintIndex
                        txt21特売From.TabStop = (.mintTabStop <> 0)
                        txt21特売To.TabIndex = .mintIndex + 1
                        txt21特売To.TabStop = (.mintTabStop <> 0)

                        lbl21特売.Text = .mstrName
                        lbl21特売.Visible = True
                        lbl21特売NmFrom.Visible = True
                        txt21特売From.Visible = True
                        lbl21特売.Enabled = True
                        lbl21特売NmFrom.Enabled = True
                        txt21特売From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl21特売NmTo.Visible = True
                            lbl21特売から.Visible = True
                            txt21特売To.Visible = True
                            lbl21特売NmTo.Enabled = True
                            lbl21特売から.Enabled = True
                            txt21特売To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl21特売Note.Visible = True
                            lbl21特売Note.Enabled = True
                            lbl21特売Note.Text = .mstrNoteContents
                            lbl21特売NmFrom.Visible = False
                            lbl21特売NmFrom.Enabled = False
                            lbl21特売NmTo.Visible = False
                            lbl21特売NmTo.Enabled = False
                        End If

                        txt21特売From.Text = .mlngInitFrom
                        txt21特売To.Text = .mlngInitTo

                        '入力文字数
                        txt21特売From.NnsMaxByte = .mintNnsMaxByte
                        txt21特売To.NnsMaxByte = .mintNnsMaxByte
                        txt21特売From.MaxLength = .mintNnsMaxByte
                        txt21特売To.MaxLength = .mintNnsMaxByte

                        txt21特売From.Tag = C_特売
                        txt21特売To.Tag = C_特売

                        If intStartLine > txt21特売From.Top Then
                            intStartLine = txt21特売From.Top
                        End If
                        If intEndLine < txt21特売From.Top + txt21特売From.Height Then
                            intEndLine = txt21特売From.Top + txt21特売From.Height
                        End If

                    End With
                ' Case 22 repeats the text-only row for the 委託 controls.
                Case 22
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl22委託.Left = .mintPosX
                        txt22委託From.Left = .mintPosX + C_Left_FrTx
                        lbl22委託から.Left = .mintPosX + C_Left_Kara
                        txt22委託To.Left = .mintPosX + C_Left_ToTx

                        lbl22委託.Top = .mintPosY
                        txt22委託From.Top = .mintPosY
                        lbl22委託から.Top = .mintPosY
                        txt22委託To.Top = .mintPosY

                        lbl22委託NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl22委託NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl22委託Note.Left = .mintPosX + C_Left_FrTx

                        lbl22委託NmFrom.Top = .mintPosY
                        lbl22委託NmTo.Top = .mintPosY
                        lbl22委託Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt22委託From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt22委託From
                            End If
                        End If

                        txt22委託From.TabIndex = .mintIndex
                        txt22委託From.TabStop = (.mintTabStop <> 0)
                        txt22委託To.TabIndex = .mintIndex + 1
                        txt22委託To.TabStop = (.mintTabStop <> 0)

                        lbl22委託.Text = .mstrName
                        lbl22委託.Visible = True
                        lbl22委託NmFrom.Visible = True
                        txt22委託From.Visible = True
                        lbl22委託.Enabled = True
                        lbl22委託NmFrom.Enabled = True
                        txt22委託From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl22委託NmTo.Visible = True
                            lbl22委託から.Visible = True
                            txt22委託To.Visible = True
                            lbl22委託NmTo.Enabled = True
                            lbl22委託から.Enabled = True
                            txt22委託To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl22委託Note.Visible = True
                            lbl22委託Note.Enabled = True
                            lbl22委託Note.Text = .mstrNoteContents
                            lbl22委託NmFrom.Visible = False
                            lbl22委託NmFrom.Enabled = False
                            lbl22委託NmTo.Visible = False
                            lbl22委託NmTo.Enabled = False
                        End If

                        txt22委託From.Text = .mlngInitFrom
                        txt22委託To.Text = .mlngInitTo

                        '入力文字数
                        txt22委託From.NnsMaxByte = .mintNnsMaxByte
                        txt22委託To.NnsMaxByte = .mintNnsMaxByte
                        txt22委託From.MaxLength = .mintNnsMaxByte
                        txt22委託To.MaxLength = .mintNnsMaxByte

                        txt22委託From.Tag = C_委託
                        txt22委託To.Tag = C_委託

                        If intStartLine > txt22委託From.Top Then
                            intStartLine = txt22委託From.Top
                        End If
                        If intEndLine < txt22委託From.Top + txt22委託From.Height Then
                            intEndLine = txt22委託From.Top + txt22委託From.Height
                        End If

                    End With
                ' Case 23 repeats the text-only row for the 移動先店舗 controls. None of the 店舗 row's
                ' locking or special starting values apply to this row.
                Case 23
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl23移動先店舗.Left = .mintPosX
                        txt23移動先店舗From.Left = .mintPosX + C_Left_FrTx
                        lbl23移動先店舗から.Left = .mintPosX + C_Left_Kara
                        txt23移動先店舗To.Left = .mintPosX + C_Left_ToTx

                        lbl23移動先店舗.Top = .mintPosY
                        txt23移動先店舗From.Top = .mintPosY
                        lbl23移動先店舗から.Top = .mintPosY
                        txt23移動先店舗To.Top = .mintPosY

                        lbl23移動先店舗NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl23移動先店舗NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl23移動先店舗Note.Left = .mintPosX + C_Left_FrTx

                        lbl23移動先店舗NmFrom.Top = .mintPosY
                        lbl23移動先店舗NmTo.Top = .mintPosY
                        lbl23移動先店舗Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt23移動先店舗From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt23移動先店舗From
                            End If
                        End If

                        txt23移動先店舗From.TabIndex = .mintIndex
                        txt23移動先店舗From.TabStop = (.mintTabStop <> 0)
                        txt23移動先店舗To.TabIndex = .mintIndex + 1
                        txt23移動先店舗To.TabStop = (.mintTabStop <> 0)

                        lbl23移動先店舗.Text = .mstrName
                        lbl23移動先店舗.Visible = True
                        lbl23移動先店舗NmFrom.Visible = True
                        txt23移動先店舗From.Visible = True
                        lbl23移動先店舗.Enabled = True
                        lbl23移動先店舗NmFrom.Enabled = True
                        txt23移動先店舗From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl23移動先店舗NmTo.Visible = True
                            lbl23移動先店舗から.Visible = True
                            txt23移動先店舗To.Visible = True
                            lbl23移動先店舗NmTo.Enabled = True
                            lbl23移動先店舗から.Enabled = True
                            txt23移動先店舗To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl23移動先店舗Note.Visible = True
                            lbl23移動先店舗Note.Enabled = True
                            lbl23移動先店舗Note.Text = .mstrNoteContents
                            lbl23移動先店舗NmFrom.Visible = False
                            lbl23移動先店舗NmFrom.Enabled = False
                            lbl23移動先店舗NmTo.Visible = False
                            lbl23移動先店舗NmTo.Enabled = False
                        End If

                        txt23移動先店舗From.Text = .mlngInitFrom
                        txt23移動先店舗To.Text = .mlngInitTo

                        '入力文字数
                        txt23移動先店舗From.NnsMaxByte = .mintNnsMaxByte
                        txt23移動先店舗To.NnsMaxByte = .mintNnsMaxByte
                        txt23移動先店舗From.MaxLength = .mintNnsMaxByte
                        txt23移動先店舗To.MaxLength = .mintNnsMaxByte

                        txt23移動先店舗From.Tag = C_移動先店舗
                        txt23移動先店舗To.Tag = C_移動先店舗

                        If intStartLine > txt23移動先店舗From.Top Then
                            intStartLine = txt23移動先店舗From.Top
                        End If
                        If intEndLine < txt23移動先店舗From.Top + txt23移動先店舗From.Height Then
                            intEndLine = txt23移動先店舗From.Top + txt23移動先店舗From.Height
                        End If

                    End With
                ' Case 24 repeats the text-only row for the 年月 controls, with starting values from
                ' mlngInitFrom and mlngInitTo.
                Case 24
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl24年月.Left = .mintPosX
                        txt24年月From.Left = .mintPosX + C_Left_FrTx
                        lbl24年月から.Left = .mintPosX + C_Left_Kara
                        txt24年月To.Left = .mintPosX + C_Left_ToTx

                        lbl24年月.Top = .mintPosY
                        txt24年月From.Top = .mintPosY
                        lbl24年月から.Top = .mintPosY
                        txt24年月To.Top = .mintPosY

                        lbl24年月NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl24年月NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl24年月Note.Left = .mintPosX + C_Left_FrTx

                        lbl24年月NmFrom.Top = .mintPosY
                        lbl24年月NmTo.Top = .mintPosY
                        lbl24年月Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt24年月From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt24年月From
                            End If
                        End If

                        txt24年月From.TabIndex = .mintIndex
                        txt24年月From.TabStop = (.mintTabStop <> 0)
                        txt24年月To.TabIndex = .mintIndex + 1
                        txt24年月To.TabStop = (.mintTabStop <> 0)

                        lbl24年月.Text = .mstrName
                        lbl24年月.Visible = True
                        lbl24年月NmFrom.Visible = True
                        txt24年月From.Visible = True
                        lbl24年月.Enabled = True
                        lbl24年月NmFrom.Enabled = True
                        txt24年月From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl24年月NmTo.Visible = True
                            lbl24年月から.Visible = True
                            txt24年月To.Visible = True
                            lbl24年月NmTo.Enabled = True
                            lbl24年月から.Enabled = True
                            txt24年月To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl24年月Note.Visible = True
                            lbl24年月Note.Enabled = True
                            lbl24年月Note.Text = .mstrNoteContents
                            lbl24年月NmFrom.Visible = False
                            lbl24年月NmFrom.Enabled = False
                            lbl24年月NmTo.Visible = False
                            lbl24年月NmTo.Enabled = False
                        End If

                        txt24年月From.Text = .mlngInitFrom
                        txt24年月To.Text = .mlngInitTo

                        '入力文字数
                        txt24年月From.NnsMaxByte = .mintNnsMaxByte
                        txt24年月To.NnsMaxByte = .mintNnsMaxByte
                        txt24年月From.MaxLength = .mintNnsMaxByte
                        txt24年月To.MaxLength = .mintNnsMaxByte

                        txt24年月From.Tag = C_年月
                        txt24年月To.Tag = C_年月

                        If intStartLine > txt24年月From.Top Then
                            intStartLine = txt24年月From.Top
                        End If
                        If intEndLine < txt24年月From.Top + txt24年月From.Height Then
                            intEndLine = txt24年月From.Top + txt24年月From.Height
                        End If

                    End With
                ' Case 25 repeats the text-only row for the 伝票日付 controls. It is the last case
                ' that writes starting Text.
                Case 25
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl25伝票日付.Left = .mintPosX
                        txt25伝票日付From.Left = .mintPosX + C_Left_FrTx
                        lbl25伝票日付から.Left = .mintPosX + C_Left_Kara
                        txt25伝票日付To.Left = .mintPosX + C_Left_ToTx

                        lbl25伝票日付.Top = .mintPosY
                        txt25伝票日付From.Top = .mintPosY
                        lbl25伝票日付から.Top = .mintPosY
                        txt25伝票日付To.Top = .mintPosY

                        lbl25伝票日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl25伝票日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl25伝票日付Note.Left = .mintPosX + C_Left_FrTx

                        lbl25伝票日付NmFrom.Top = .mintPosY
                        lbl25伝票日付NmTo.Top = .mintPosY
                        lbl25伝票日付Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt25伝票日付From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt25伝票日付From
                            End If
                        End If

                        txt25伝票日付From.TabIndex = .mintIndex
                        txt25伝票日付From.TabStop = (.mintTabStop <> 0)
                        txt25伝票日付To.TabIndex = .mintIndex + 1
                        txt25伝票日付To.TabStop = (.mintTabStop <> 0)

                        lbl25伝票日付.Text = .mstrName
                        lbl25伝票日付.Visible = True
                        lbl25伝票日付NmFrom.Visible = True
                        txt25伝票日付From.Visible = True
                        lbl25伝票日付.Enabled = True
                        lbl25伝票日付NmFrom.Enabled = True
                        txt25伝票日付From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl25伝票日付NmTo.Visible = True
                            lbl25伝票日付から.Visible = True
                            txt25伝票日付To.Visible = True
                            lbl25伝票日付NmTo.Enabled = True
                            lbl25伝票日付から.Enabled = True
                            txt25伝票日付To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl25伝票日付Note.Visible = True
                            lbl25伝票日付Note.Enabled = True
                            lbl25伝票日付Note.Text = .mstrNoteContents
                            lbl25伝票日付NmFrom.Visible = False
                            lbl25伝票日付NmFrom.Enabled = False
                            lbl25伝票日付NmTo.Visible = False
                            lbl25伝票日付NmTo.Enabled = False
                        End If

                        txt25伝票日付From.Text = .mlngInitFrom
                        txt25伝票日付To.Text = .mlngInitTo

                        '入力文字数
                        txt25伝票日付From.NnsMaxByte = .mintNnsMaxByte
                        txt25伝票日付To.NnsMaxByte = .mintNnsMaxByte
                        txt25伝票日付From.MaxLength = .mintNnsMaxByte
                        txt25伝票日付To.MaxLength = .mintNnsMaxByte

                        txt25伝票日付From.Tag = C_伝票日付
                        txt25伝票日付To.Tag = C_伝票日付

                        If intStartLine > txt25伝票日付From.Top Then
                            intStartLine = txt25伝票日付From.Top
                        End If
                        If intEndLine < txt25伝票日付From.Top + txt25伝票日付From.Height Then
                            intEndLine = txt25伝票日付From.Top + txt25伝票日付From.Height
                        End If

                    End With
                ' Case 26 places and configures the 入荷日付 controls but writes no starting Text,
                ' like cases 1, 2 and 27 to 30. Its boxes keep whatever they already hold.
                Case 26
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl26入荷日付.Left = .mintPosX
                        txt26入荷日付From.Left = .mintPosX + C_Left_FrTx
                        lbl26入荷日付から.Left = .mintPosX + C_Left_Kara
                        txt26入荷日付To.Left = .mintPosX + C_Left_ToTx

                        lbl26入荷日付.Top = .mintPosY
                        txt26入荷日付From.Top = .mintPosY
                        lbl26入荷日付から.Top = .mintPosY
                        txt26入荷日付To.Top = .mintPosY

                        lbl26入荷日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl26入荷日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl26入荷日付Note.Left = .mintPosX + C_Left_FrTx

                        lbl26入荷日付NmFrom.Top = .mintPosY
                        lbl26入荷日付NmTo.Top = .mintPosY
                        lbl26入荷日付Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt26入荷日付From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt26入荷日付From
                            End If
                        End If

                        txt26入荷日付From.TabIndex = .mintIndex
                        txt26入荷日付From.TabStop = (.mintTabStop <> 0)
                        txt26入荷日付To.TabIndex = .mintIndex + 1
                        txt26入荷日付To.TabStop = (.mintTabStop <> 0)

                        lbl26入荷日付.Text = .mstrName
                        lbl26入荷日付.Visible = True
                        lbl26入荷日付NmFrom.Visible = True
                        txt26入荷日付From.Visible = True
                        lbl26入荷日付.Enabled = True
                        lbl26入荷日付NmFrom.Enabled = True
                        txt26入荷日付From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl26入荷日付NmTo.Visible = True
                            lbl26入荷日付から.Visible = True
                            txt26入荷日付To.Visible = True
                            lbl26入荷日付NmTo.Enabled = True
                            lbl26入荷日付から.Enabled = True
                            txt26入荷日付To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl26入荷日付Note.Visible = True
                            lbl26入荷日付Note.Enabled = True
                            lbl26入荷日付Note.Text = .mstrNoteContents
                            lbl26入荷日付NmFrom.Visible = False
                            lbl26入荷日付NmFrom.Enabled = False
                            lbl26入荷日付NmTo.Visible = False
                            lbl26入荷日付NmTo.Enabled = False
                        End If

                        ' The limits are applied while Text is left alone. Setting the standard
                        ' MaxLength does not shorten text already in a box.
                        txt26入荷日付From.NnsMaxByte = .mintNnsMaxByte
                        txt26入荷日付To.NnsMaxByte = .mintNnsMaxByte

                        txt26入荷日付From.MaxLength = .mintNnsMaxByte
                        txt26入荷日付To.MaxLength = .mintNnsMaxByte

                        txt26入荷日付From.Tag = C_入荷日付
                        txt26入荷日付To.Tag = C_入荷日付

                        If intStartLine > txt26入荷日付From.Top Then
                            intStartLine = txt26入荷日付From.Top
                        End If
                        If intEndLine < txt26入荷日付From.Top + txt26入荷日付From.Height Then
                            intEndLine = txt26入荷日付From.Top + txt26入荷日付From.Height
                        End If

                    End With
                ' Case 27 handles the 発注日付 controls the same way as case 26, with no starting
                ' Text.
                Case 27
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl27発注日付.Left = .mintPosX
                        txt27発注日付From.Left = .mintPosX + C_Left_FrTx
                        lbl27発注日付から.Left = .mintPosX + C_Left_Kara
                        txt27発注日付To.Left = .mintPosX + C_Left_ToTx

                        lbl27発注日付.Top = .mintPosY
                        txt27発注日付From.Top = .mintPosY
                        lbl27発注日付から.Top = .mintPosY
                        txt27発注日付To.Top = .mintPosY

                        lbl27発注日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl27発注日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl27発注日付Note.Left = .mintPosX + C_Left_FrTx

                        lbl27発注日付NmFrom.Top = .mintPosY
                        lbl27発注日付NmTo.Top = .mintPosY
                        lbl27発注日付Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt27発注日付From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt27発注日付From
                            End If
                        End If

                        txt27発注日付From.TabIndex = .mintIndex
                        txt27発注日付From.TabStop = (.mintTabStop <> 0)
                        txt27発注日付To.TabIndex = .mintIndex + 1
                        txt27発注日付To.TabStop = (.mintTabStop <> 0)

                        lbl27発注日付.Text = .mstrName
                        lbl27発注日付.Visible = True
                        lbl27発注日付NmFrom.Visible = True
                        txt27発注日付From.Visible = True
                        lbl27発注日付.Enabled = True
                        lbl27発注日付NmFrom.Enabled = True
                        txt27発注日付From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl27発注日付NmTo.Visible = True
                            lbl27発注日付から.Visible = True
                            txt27発注日付To.Visible = True
                            lbl27発注日付NmTo.Enabled = True
                            lbl27発注日付から.Enabled = True
                            txt27発注日付To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl27発注日付Note.Visible = True
                            lbl27発注日付Note.Enabled = True
                            lbl27発注日付Note.Text = .mstrNoteContents
                            lbl27発注日付NmFrom.Visible = False
                            lbl27発注日付NmFrom.Enabled = False
                            lbl27発注日付NmTo.Visible = False
                            lbl27発注日付NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt27発注日付From.NnsMaxByte = .mintNnsMaxByte
                        txt27発注日付To.NnsMaxByte = .mintNnsMaxByte
                        txt27発注日付From.MaxLength = .mintNnsMaxByte
                        txt27発注日付To.MaxLength = .mintNnsMaxByte

                        txt27発注日付From.Tag = C_発注日付
                        txt27発注日付To.Tag = C_発注日付

                        If intStartLine > txt27発注日付From.Top Then
                            intStartLine = txt27発注日付From.Top
                        End If
                        If intEndLine < txt27発注日付From.Top + txt27発注日付From.Height Then
                            intEndLine = txt27発注日付From.Top + txt27発注日付From.Height
                        End If

                    End With
                ' Case 28 handles the ダミー1 controls. It places everything in the case 1 order,
                ' sizes its From box, and writes no starting Text.
                Case 28
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl28ダミー1.Left = .mintPosX
                        txt28ダミー1From.Left = .mintPosX + C_Left_FrTx
                        lbl28ダミー1NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl28ダミー1から.Left = .mintPosX + C_Left_Kara
                        txt28ダミー1To.Left = .mintPosX + C_Left_ToTx
                        lbl28ダミー1NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl28ダミー1Note.Left = .mintPosX + C_Left_FrTx
                        ' The From box width is recomputed as 305 plus the current width of the から
                        ' label. The value is assigned rather than added, so repeated calls do not
                        ' keep widening the box. Example: a から label 24 wide gives a From box 329
                        ' wide. This is the only row whose box width this method changes.
                        txt28ダミー1From.Width = 305 + lbl28ダミー1から.Width
                        ' コントロール配置
                        lbl28ダミー1.Top = .mintPosY
                        txt28ダミー1From.Top = .mintPosY
                        lbl28ダミー1NmFrom.Top = .mintPosY
                        lbl28ダミー1から.Top = .mintPosY
                        txt28ダミー1To.Top = .mintPosY
                        lbl28ダミー1NmTo.Top = .mintPosY
                        lbl28ダミー1Note.Top = .mintPosY + C_Top_Note

                        ' The wider From box is what gets measured for the extents, but only its
                        ' Top and Height are used, so the width has no effect on the panel size.
                        If .mintIndex = 1 Then
                            mTxtBox = txt28ダミー1From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt28ダミー1From
                            End If
                        End If

                        txt28ダミー1From.TabIndex = .mintIndex
                        txt28ダミー1From.TabStop = (.mintTabStop <> 0)
                        txt28ダミー1To.TabIndex = .mintIndex + 1
                        txt28ダミー1To.TabStop = (.mintTabStop <> 0)

                        lbl28ダミー1.Text = .mstrName
                        lbl28ダミー1.Visible = True
                        txt28ダミー1From.Visible = True
                        lbl28ダミー1NmFrom.Visible = True
                        lbl28ダミー1.Enabled = True
                        txt28ダミー1From.Enabled = True
                        lbl28ダミー1NmFrom.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl28ダミー1から.Visible = True
                            txt28ダミー1To.Visible = True
                            lbl28ダミー1NmTo.Visible = True
                            lbl28ダミー1から.Enabled = True
                            txt28ダミー1To.Enabled = True
                            lbl28ダミー1NmTo.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl28ダミー1Note.Visible = True
                            lbl28ダミー1Note.Enabled = True
                            lbl28ダミー1Note.Text = .mstrNoteContents
                            lbl28ダミー1NmFrom.Visible = False
                            lbl28ダミー1NmFrom.Enabled = False
                            lbl28ダミー1NmTo.Visible = False
                            lbl28ダミー1NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt28ダミー1From.NnsMaxByte = .mintNnsMaxByte
                        txt28ダミー1To.NnsMaxByte = .mintNnsMaxByte
                        txt28ダミー1From.MaxLength = .mintNnsMaxByte
                        txt28ダミー1To.MaxLength = .mintNnsMaxByte

                        txt28ダミー1From.Tag = C_ダミー1
                        txt28ダミー1To.Tag = C_ダミー1

                        If intStartLine > txt28ダミー1From.Top Then
                            intStartLine = txt28ダミー1From.Top
                        End If
                        If intEndLine < txt28ダミー1From.Top + txt28ダミー1From.Height Then
                            intEndLine = txt28ダミー1From.Top + txt28ダミー1From.Height
                        End If

                    End With
                ' Case 29 handles the ダミー2 controls with the case 11 ordering and no starting
                ' Text.
                Case 29
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl29ダミー2.Left = .mintPosX
                        txt29ダミー2From.Left = .mintPosX + C_Left_FrTx
                        lbl29ダミー2から.Left = .mintPosX + C_Left_Kara
                        txt29ダミー2To.Left = .mintPosX + C_Left_ToTx

                        lbl29ダミー2.Top = .mintPosY
                        txt29ダミー2From.Top = .mintPosY
                        lbl29ダミー2から.Top = .mintPosY
                        txt29ダミー2To.Top = .mintPosY

                        lbl29ダミー2NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl29ダミー2NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl29ダミー2Note.Left = .mintPosX + C_Left_FrTx

                        lbl29ダミー2NmFrom.Top = .mintPosY
                        lbl29ダミー2NmTo.Top = .mintPosY
                        lbl29ダミー2Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt29ダミー2From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt29ダミー2From
                            End If
                        End If

                        txt29ダミー2From.TabIndex = .mintIndex
                        txt29ダミー2From.TabStop = (.mintTabStop <> 0)
                        txt29ダミー2To.TabIndex = .mintIndex + 1
                        txt29ダミー2To.TabStop = (.mintTabStop <> 0)

                        lbl29ダミー2.Text = .mstrName
                        lbl29ダミー2.Visible = True
                        lbl29ダミー2NmFrom.Visible = True
                        txt29ダミー2From.Visible = True
                        lbl29ダミー2.Enabled = True
                        lbl29ダミー2NmFrom.Enabled = True
                        txt29ダミー2From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl29ダミー2NmTo.Visible = True
                            lbl29ダミー2から.Visible = True
                            txt29ダミー2To.Visible = True
                            lbl29ダミー2NmTo.Enabled = True
                            lbl29ダミー2から.Enabled = True
                            txt29ダミー2To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl29ダミー2Note.Visible = True
                            lbl29ダミー2Note.Enabled = True
                            lbl29ダミー2Note.Text = .mstrNoteContents
                            lbl29ダミー2NmFrom.Visible = False
                            lbl29ダミー2NmFrom.Enabled = False
                            lbl29ダミー2NmTo.Visible = False
                            lbl29ダミー2NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt29ダミー2From.NnsMaxByte = .mintNnsMaxByte
                        txt29ダミー2To.NnsMaxByte = .mintNnsMaxByte
                        txt29ダミー2From.MaxLength = .mintNnsMaxByte
                        txt29ダミー2To.MaxLength = .mintNnsMaxByte

                        txt29ダミー2From.Tag = C_ダミー2
                        txt29ダミー2To.Tag = C_ダミー2

                        If intStartLine > txt29ダミー2From.Top Then
                            intStartLine = txt29ダミー2From.Top
                        End If
                        If intEndLine < txt29ダミー2From.Top + txt29ダミー2From.Height Then
                            intEndLine = txt29ダミー2From.Top + txt29ダミー2From.Height
                        End If

                    End With
                ' Case 30 is the last row case. Its ダミー3 controls are handled like case 29.
                Case 30
                    With gudt項目Data(i)
                        If .mintFlag <> C_ON Then Continue For

                        lbl30ダミー3.Left = .mintPosX
                        txt30ダミー3From.Left = .mintPosX + C_Left_FrTx
                        lbl30ダミー3から.Left = .mintPosX + C_Left_Kara
                        txt30ダミー3To.Left = .mintPosX + C_Left_ToTx

                        lbl30ダミー3.Top = .mintPosY
                        txt30ダミー3From.Top = .mintPosY
                        lbl30ダミー3から.Top = .mintPosY
                        txt30ダミー3To.Top = .mintPosY

                        lbl30ダミー3NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl30ダミー3NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl30ダミー3Note.Left = .mintPosX + C_Left_FrTx

                        lbl30ダミー3NmFrom.Top = .mintPosY
                        lbl30ダミー3NmTo.Top = .mintPosY
                        lbl30ダミー3Note.Top = .mintPosY + C_Top_Note

                        If .mintIndex = 1 Then
                            mTxtBox = txt30ダミー3From
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            Else
                                mTxtBox = txt30ダミー3From
                            End If
                        End If

                        txt30ダミー3From.TabIndex = .mintIndex
                        txt30ダミー3From.TabStop = (.mintTabStop <> 0)
                        txt30ダミー3To.TabIndex = .mintIndex + 1
                        txt30ダミー3To.TabStop = (.mintTabStop <> 0)

                        lbl30ダミー3.Text = .mstrName
                        lbl30ダミー3.Visible = True
                        lbl30ダミー3NmFrom.Visible = True
                        txt30ダミー3From.Visible = True
                        lbl30ダミー3.Enabled = True
                        lbl30ダミー3NmFrom.Enabled = True
                        txt30ダミー3From.Enabled = True

                        'ToTxtFlagが1の場合、ToTxtにTrue
                        If .mintToTxtFlag = 1 Then
                            lbl30ダミー3NmTo.Visible = True
                            lbl30ダミー3から.Visible = True
                            txt30ダミー3To.Visible = True
                            lbl30ダミー3NmTo.Enabled = True
                            lbl30ダミー3から.Enabled = True
                            txt30ダミー3To.Enabled = True
                        End If

                        'NoteFlagが1の場合、
                        If .mintNoteFlag = 1 Then
                            lbl30ダミー3Note.Visible = True
                            lbl30ダミー3Note.Enabled = True
                            lbl30ダミー3Note.Text = .mstrNoteContents
                            lbl30ダミー3NmFrom.Visible = False
                            lbl30ダミー3NmFrom.Enabled = False
                            lbl30ダミー3NmTo.Visible = False
                            lbl30ダミー3NmTo.Enabled = False
                        End If

                        '入力文字数
                        txt30ダミー3From.NnsMaxByte = .mintNnsMaxByte
                        txt30ダミー3To.NnsMaxByte = .mintNnsMaxByte
                        txt30ダミー3From.MaxLength = .mintNnsMaxByte
                        txt30ダミー3To.MaxLength = .mintNnsMaxByte

                        txt30ダミー3From.Tag = C_ダミー3
                        txt30ダミー3To.Tag = C_ダミー3

                        ' This is the last row update to the extents. The radio group boxes below
                        ' can still widen them.
                        If intStartLine > txt30ダミー3From.Top Then
                            intStartLine = txt30ダミー3From.Top
                        End If
                        If intEndLine < txt30ダミー3From.Top + txt30ダミー3From.Height Then
                            intEndLine = txt30ダミー3From.Top + txt30ダミー3From.Height
                        End If

                    End With
            End Select
        Next

        'ラジオボタン項目
        For i = 1 To 2
            ' The radio section always runs for two entries, whatever max is. gudtラジオボタン項目Data(1)
            ' drives gbxMain1 and rbn1_1 to rbn4_1, and entry 2 drives gbxMain2 and rbn1_2 to
            ' rbn4_2.
            With gudtラジオボタン項目Data(i)
                ' The With evaluates the array element before the Select, so both entries must
                ' exist in the array even if one of them is switched off.
                Select Case i
                    Case 1
                        ' A group whose mintFlag is not C_ON is left alone entirely, position
                        ' included, and is not counted in the header extents.
                        If .mintFlag = C_ON Then
                            gbxMain1.Enabled = True
                            gbxMain1.Visible = True
                            gbxMain1.Text = .mstrGbxNm
                            ' The first button is checked before its own flag is examined. It
                            ' becomes the selected choice even when mintRbnFlag1 is off and the
                            ' button stays hidden. With the standard AutoCheck behavior, checking
                            ' it clears the other buttons in the same group box.
                            rbn1_1.Checked = True
                            ' Each of the four buttons is shown only when its own flag is C_ON. A
                            ' button whose flag is off keeps its previous Text, Visible and
                            ' Enabled.
                            If .mintRbnFlag1 = C_ON Then
                                rbn1_1.Text = .mstrRbnNm1
                                rbn1_1.Enabled = True
                                rbn1_1.Visible = True
                            End If
                            If .mintRbnFlag2 = C_ON Then
                                rbn2_1.Text = .mstrRbnNm2
                                rbn2_1.Enabled = True
                                rbn2_1.Visible = True
                            End If
                            If .mintRbnFlag3 = C_ON Then
                                rbn3_1.Text = .mstrRbnNm3
                                rbn3_1.Enabled = True
                                rbn3_1.Visible = True
                            End If
                            If .mintRbnFlag4 = C_ON Then
                                rbn4_1.Text = .mstrRbnNm4
                                rbn4_1.Enabled = True
                                rbn4_1.Visible = True
                            End If
                            ' SetBounds applies location and size in one call. The Top and Height
                            ' read just after come from this configured rectangle.
                            gbxMain1.SetBounds(.mintLocationX, .mintLocationY, .mintSizeWidth, .mintSizeHeight)
                            ' Group boxes join the extent calculation using their full Top and
                            ' Height. A group placed below every row therefore sets the panel's
                            ' bottom.
                            If intStartLine > gbxMain1.Top Then
                                intStartLine = gbxMain1.Top
                            End If
                            If intEndLine < gbxMain1.Top + gbxMain1.Height Then
                                intEndLine = gbxMain1.Top + gbxMain1.Height
                            End If
                        End If
                    ' Group 2 repeats group 1 for gbxMain2 and the _2 buttons. Its Text, Visible
                    ' and Enabled are set in a different order but end with the same values.
                    Case 2
                        If .mintFlag = C_ON Then
                            gbxMain2.Text = .mstrGbxNm
                            gbxMain2.Visible = True
                            gbxMain2.Enabled = True
                            ' As in group 1, the first button is pre-selected regardless of its
                            ' own flag.
                            rbn1_2.Checked = True
                            If .mintRbnFlag1 = C_ON Then
                                rbn1_2.Text = .mstrRbnNm1
                                rbn1_2.Enabled = True
                                rbn1_2.Visible = True
                            End If
                            If .mintRbnFlag2 = C_ON Then
                                rbn2_2.Text = .mstrRbnNm2
                                rbn2_2.Enabled = True
                                rbn2_2.Visible = True
                            End If
                            If .mintRbnFlag3 = C_ON Then
                                rbn3_2.Text = .mstrRbnNm3
                                rbn3_2.Enabled = True
                                rbn3_2.Visible = True
                            End If
                            If .mintRbnFlag4 = C_ON Then
                                rbn4_2.Text = .mstrRbnNm4
                                rbn4_2.Enabled = True
                                rbn4_2.Visible = True
                            End If

                            ' Placed after the buttons are configured, as in group 1. Its extents
                            ' are then merged the same way.
                            gbxMain2.SetBounds(.mintLocationX, .mintLocationY, .mintSizeWidth, .mintSizeHeight)
                            If intStartLine > gbxMain2.Top Then
                                intStartLine = gbxMain2.Top
                            End If
                            If intEndLine < gbxMain2.Top + gbxMain2.Height Then
                                intEndLine = gbxMain2.Top + gbxMain2.Height
                            End If
                        End If

                End Select
            End With
        Next

        ' Adds the top margin again to the lowest bottom edge, so the space left below the lowest
        ' control equals intStartLine. Example: top-most Top 8 and lowest bottom 96 give
        ' intEndLine 104. If nothing was shown, the result is 0 + 780 = 780.
        intEndLine += intStartLine

        ' Two more units of height. Example: intEndLine 104 makes pnlHead 106 high, and an empty
        ' header makes it 782.
        pnlHead.Height = intEndLine + 2
        ' The grid starts 5 below the panel's bottom edge. Example: pnlHead.Top 0 and Height 106
        ' put dgvBody.Top at 111.
        dgvBody.Top = pnlHead.Top + pnlHead.Height + 5
        ' The grid height fills the space down to 5 above lblMemo1, so it shrinks as the header
        ' grows. Example: lblMemo1.Top 560 and dgvBody.Top 111 give a height of 444.
        dgvBody.Height = lblMemo1.Top - dgvBody.Top - 5

    End Sub
#End Region

End Class
