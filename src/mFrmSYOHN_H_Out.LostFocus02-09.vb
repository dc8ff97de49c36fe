' LostFocus handlers for the From and To boxes of a set of range fields: one time pair, and code
' pairs whose names come from gdtbTenpo, gdtbDbnri, gdtbBunri, gdtbBumon, gdtbSiire, gdtbMaker and
' gdtbClass. Each handler first clears mblnERR_On and stores the active control in mconCONTROL. In
' a code box, a pending home-search result (mintHomeFlag = 1) is copied from mstrCd and mstrNm.
' Otherwise the handler does nothing when mblnChk_Cancel or the box's NnsErrValue is set; if not,
' it fills an empty box with a default and keeps focus there, or looks the code up and shows its
' NM name. The To handlers then check that From does not exceed To and report the result through
' CntFP.mcntFPstrMsg and cntsubFP_Disp. Neither mintHomeFlag nor mblnChk_Cancel is set to its
' active value here, and each handler resets the flag it consumes, so each flag affects a single
' LostFocus.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

#Region "メソッド"

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt2時間From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt02時間From.LostFocus

        ' Clearing the flag first means that, when the handler returns, mblnERR_On is True only if
        ' this handler filled in a default or found a reversed range and sent focus back.
        mblnERR_On = False                                  'エラーFLGのリセット

        ' mconCONTROL is overwritten on every LostFocus in this set with whatever control the form
        ' reports as active while this box is losing focus.
        mconCONTROL = Me.ActiveControl                      'コントロール

        ' When mblnChk_Cancel is set or NnsErrValue is True, nothing is filled or checked, but the
        ' cancel flag is still cleared at the end.
        If mblnChk_Cancel Or txt02時間From.NnsErrValue Then

        Else
            ' An empty box is not left empty: it gets the start time and keeps focus. Example: if
            ' the text of gintSTART_Time begins 0930, CInt gives 930 and the pattern 00:00 lays
            ' the digits out as 09:30; CInt throws if those four characters are not numeric.
            If Me.txt02時間From.Text = Nothing Then
                Me.txt02時間From.Text = Format(CInt(Mid(gintSTART_Time, 1, 4)), "00:00")
                Me.txt02時間From.Focus()
                mblnERR_On = True
            End If

        End If

        ' mblnChk_Cancel is consumed here whichever branch ran, so it suppresses the checks of one
        ' LostFocus only.
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt2時間To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt02時間To.LostFocus

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        ' For the time pair the range check also sits inside this Else, so a cancelled exit or an
        ' NnsErrValue box skips it, unlike the code pairs further down.
        If mblnChk_Cancel Or txt02時間To.NnsErrValue Then

        Else
            If Me.txt02時間To.Text = Nothing Then
                ' Same start-time default as the From box, so an empty To set here equals a
                ' defaulted From and passes the comparison below.
                Me.txt02時間To.Text = Format(CInt(Mid(gintSTART_Time, 1, 4)), "00:00")
                Me.txt02時間To.Focus()
                mblnERR_On = True
            End If
            ' The times are compared as text, not as numbers; the ordering follows clock order
            ' only while both boxes hold the same fixed-width hh:mm layout that the default fill
            ' produces, as in 09:30 before 10:00.
            If Me.txt02時間From.Text > Me.txt02時間To.Text Then
                ' The message text is replaced only when FncGET_MSG returns True; otherwise
                ' mcntFPstrMsg keeps whatever it held, and that is what cntsubFP_Disp shows.
                If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
                ' Focus goes back to the To box rather than the From box, so the end of the range
                ' is the value the user corrects.
                Me.txt02時間To.Focus()
                mblnERR_On = True
            Else
                ' A valid range empties the shared message area, so a range message left by this
                ' or any other pair disappears once the order is right.
                CntFP.mcntFPstrMsg = ""
                Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt3店舗From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt03店舗From.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        ' A pending home-search result takes priority over all checks: the code and name are
        ' copied as given, with no table lookup or default, and mintHomeFlag is reset so only this
        ' one LostFocus uses them.
        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt03店舗From.Text = mstrCd
            Me.lbl03店舗NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt03店舗From.NnsErrValue Then

        Else
            ' Empty input is replaced by the pair's start value from gudt項目Data(C_店舗), and focus
            ' stays here; the name label is not touched, because no lookup runs in this branch.
            If Me.txt03店舗From.Text = Nothing Then

                Me.txt03店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom

                Me.txt03店舗From.Focus()
                mblnERR_On = True

            Else

                ' Only the first five characters form the key, so longer text is cut before
                ' conversion. Example: 00123 gives 123 and 1234567 gives 12345; CInt throws if
                ' those characters are not numeric.
                intCode = CInt(Mid(Me.txt03店舗From.Text, 1, 5))

                KeyValue(0) = intCode

                ' The store From handler is the only one here that writes gintTenpo and
                ' gstrTenpoNm. gintTenpo takes the code before the lookup, so it changes even for
                ' a code missing from gdtbTenpo, while gstrTenpoNm, set only on a hit, then keeps
                ' its earlier value.
                gintTenpo = intCode

                ' Rows.Find needs a primary key on gdtbTenpo with one column to match this
                ' one-element array, and returns Nothing when no row has that key.
                RtnRow = gdtbTenpo.Rows.Find(KeyValue)

                ' An unknown code only blanks the name label: the code stays in the box and
                ' mblnERR_On stays False, so any numeric code is accepted at this point.
                If RtnRow Is Nothing Then
                    Me.lbl03店舗NmFrom.Text = ""

                    If Me.txt03店舗From.Text = "0" Then
                        Me.lbl03店舗NmFrom.Text = ""
                    End If
                Else
                    ' Column NM supplies the display name for the label.
                    Me.lbl03店舗NmFrom.Text = RtnRow.Item("NM").ToString
                    gstrTenpoNm = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt3店舗To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt03店舗To.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt03店舗To.Text = mstrCd
            Me.lbl03店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt03店舗To.NnsErrValue Then

        Else

            If Me.txt03店舗To.Text = Nothing Then

                ' The To default comes from mlngInitTo of the same gudt項目Data entry that gave the
                ' From default.
                Me.txt03店舗To.Text = gudt項目Data(C_店舗).mlngInitTo

                Me.txt03店舗To.Focus()
                mblnERR_On = True

            Else

                ' The same five-character key rule as the From box applies here.
                intCode = CInt(Mid(Me.txt03店舗To.Text, 1, 5))

                KeyValue(0) = intCode

                RtnRow = gdtbTenpo.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl03店舗NmTo.Text = ""

                    If Me.txt03店舗To.Text = "99999" Then
                        Me.lbl03店舗NmTo.Text = ""
                    End If

                Else
                    Me.lbl03店舗NmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If
        End If

        ' This range check sits outside the home-search branch, so it also runs right after a
        ' value was copied from mstrCd. A cancelled exit skips it. The codes are compared as numbers.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt03店舗From.Text) > Val(Me.txt03店舗To.Text) Then
            ' Example: From 120 and To 95 give Val values of 120 and 95, so the range is rejected,
            ' where a text comparison would have put 120 first; Val also reads an empty box as 0.
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            ' Focus returns to the To box, and mblnERR_On is set even when the To code itself was
            ' valid.
            Me.txt03店舗To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt4大分類From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt04大分類From.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        ' The same three-way branch as the store boxes, with a four-character key and gdtbDbnri as
        ' the lookup table.
        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt04大分類From.Text = mstrCd
            Me.lbl04大分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt04大分類From.NnsErrValue Then

        Else

            If Me.txt04大分類From.Text = Nothing Then

                Me.txt04大分類From.Text = gudt項目Data(C_大分類).mlngInitFrom

                Me.txt04大分類From.Focus()
                mblnERR_On = True

            Else

                ' Four-character key: 0012 gives 12, and 12345 is cut to 1234 before CInt.
                intCode = CInt(Mid(Me.txt04大分類From.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbDbnri.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl04大分類NmFrom.Text = ""
                    If Me.txt04大分類From.Text = "0" Then
                        Me.lbl04大分類NmFrom.Text = ""

                    End If

                Else
                    Me.lbl04大分類NmFrom.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt4大分類To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt04大分類To.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                             '///// ﾎｰﾑ検索の場合
            Me.txt04大分類To.Text = mstrCd
            Me.lbl04大分類NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt04大分類To.NnsErrValue Then

        Else

            If Me.txt04大分類To.Text = Nothing Then

                ' An empty To box takes mlngInitTo of the C_大分類 entry and keeps focus.
                Me.txt04大分類To.Text = gudt項目Data(C_大分類).mlngInitTo


                Me.txt04大分類To.Focus()
                mblnERR_On = True

            Else

                intCode = CInt(Mid(Me.txt04大分類To.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbDbnri.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl04大分類NmTo.Text = ""

                    If Me.txt04大分類To.Text = "9999" Then
                        Me.lbl04大分類NmTo.Text = ""
                    End If
                Else

                    Me.lbl04大分類NmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        ' Only a cancelled exit skips this check; an NnsErrValue box or a home-search copy is
        ' still compared. Val stops reading at the first character it cannot use, so 12A compares
        ' as 12.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt04大分類From.Text) > Val(Me.txt04大分類To.Text) Then
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Me.txt04大分類To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt5分類From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt05分類From.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                             '///// ﾎｰﾑ検索の場合
            Me.txt05分類From.Text = mstrCd
            Me.lbl05分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt05分類From.NnsErrValue Then

        Else

            If Me.txt05分類From.Text = Nothing Then

                Me.txt05分類From.Text = gudt項目Data(C_分類).mlngInitFrom

                Me.txt05分類From.Focus()
                mblnERR_On = True

            Else

                ' Four-character key, looked up in gdtbBunri; a miss blanks the label and leaves
                ' the typed code in place.
                intCode = CInt(Mid(Me.txt05分類From.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbBunri.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl05分類NmFrom.Text = ""

                    If Me.txt05分類From.Text = "0" Then
                        Me.lbl05分類NmFrom.Text = ""
                    End If
                Else
                    Me.lbl05分類NmFrom.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt5分類To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt05分類To.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt05分類To.Text = mstrCd
            Me.lbl05分類NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt05分類To.NnsErrValue Then

        Else

            If Me.txt05分類To.Text = Nothing Then

                ' An empty To box takes mlngInitTo of the C_分類 entry and keeps focus.
                Me.txt05分類To.Text = gudt項目Data(C_分類).mlngInitTo

                Me.txt05分類To.Focus()
                mblnERR_On = True

            Else

                intCode = CInt(Mid(Me.txt05分類To.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbBunri.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl05分類NmTo.Text = ""
                    If Me.txt05分類To.Text = "9999" Then
                        Me.lbl05分類NmTo.Text = ""
                    End If
                Else
                    Me.lbl05分類NmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If
        End If

        ' A pass clears the shared message through cntsubFP_Disp; a failure shows the EXTREMITY
        ' message and returns focus to the 分類 To box.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt05分類From.Text) > Val(Me.txt05分類To.Text) Then
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Me.txt05分類To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt6部門From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt06部門From.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                             '///// ﾎｰﾑ検索の場合
            Me.txt06部門From.Text = mstrCd
            Me.lbl06部門NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt06部門From.NnsErrValue Then

        Else

            If Me.txt06部門From.Text = Nothing Then

                Me.txt06部門From.Text = gudt項目Data(C_部門).mlngInitFrom

                Me.txt06部門From.Focus()
                mblnERR_On = True

            Else

                ' Four-character key checked against gdtbBumon.
                intCode = CInt(Mid(Me.txt06部門From.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbBumon.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl06部門NmFrom.Text = ""

                    If Me.txt06部門From.Text = "0" Then
                        Me.lbl06部門NmFrom.Text = ""
                    End If
                Else
                    Me.lbl06部門NmFrom.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt6部門To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt06部門To.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt06部門To.Text = mstrCd
            Me.lbl06部門NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt06部門To.NnsErrValue Then

        Else

            If Me.txt06部門To.Text = Nothing Then

                Me.txt06部門To.Text = gudt項目Data(C_部門).mlngInitTo

                Me.txt06部門To.Focus()
                mblnERR_On = True

            Else

                intCode = CInt(Mid(Me.txt06部門To.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbBumon.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl06部門NmTo.Text = ""

                    If Me.txt06部門To.Text = "9999" Then
                        Me.lbl06部門NmTo.Text = ""
                    End If
                Else
                    Me.lbl06部門NmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        ' The From handlers have no range check, so raising From above To is reported only when
        ' the matching To box next loses focus.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt06部門From.Text) > Val(Me.txt06部門To.Text) Then
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Me.txt06部門To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt7仕入From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt07仕入From.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                             '///// ﾎｰﾑ検索の場合
            Me.txt07仕入From.Text = mstrCd
            Me.lbl07仕入NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt07仕入From.NnsErrValue Then

        Else

            If Me.txt07仕入From.Text = Nothing Then

                Me.txt07仕入From.Text = gudt項目Data(C_仕入).mlngInitFrom

                Me.txt07仕入From.Focus()
                mblnERR_On = True

            Else

                ' Six-character key: 000123 gives 123, which is then searched in gdtbSiire.
                intCode = CInt(Mid(Me.txt07仕入From.Text, 1, 6))

                KeyValue(0) = intCode

                RtnRow = gdtbSiire.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl07仕入NmFrom.Text = ""
                    If Me.txt07仕入From.Text = "0" Then
                        Me.lbl07仕入NmFrom.Text = ""

                    End If
                Else
                    Me.lbl07仕入NmFrom.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt7仕入To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt07仕入To.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                           '///// ﾎｰﾑ検索の場合
            Me.txt07仕入To.Text = mstrCd
            Me.lbl07仕入NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt07仕入To.NnsErrValue Then

        Else

            If Me.txt07仕入To.Text = Nothing Then

                ' An empty To box takes mlngInitTo of the C_仕入 entry and keeps focus.
                Me.txt07仕入To.Text = gudt項目Data(C_仕入).mlngInitTo

                Me.txt07仕入To.Focus()
                mblnERR_On = True

            Else

                intCode = CInt(Mid(Me.txt07仕入To.Text, 1, 6))

                KeyValue(0) = intCode

                RtnRow = gdtbSiire.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl07仕入NmTo.Text = ""
                    If Me.txt07仕入To.Text = "999999" Then
                        Me.lbl07仕入NmTo.Text = ""

                    End If
                Else
                    Me.lbl07仕入NmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        ' Six-digit codes compare numerically here, so 000500 and 500 count as equal and pass.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt07仕入From.Text) > Val(Me.txt07仕入To.Text) Then
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Me.txt07仕入To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt8メーカーFrom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt08メーカーFrom.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                           '///// ﾎｰﾑ検索の場合
            Me.txt08メーカーFrom.Text = mstrCd
            Me.lbl08メーカーNmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt08メーカーFrom.NnsErrValue Then

        Else

            If Me.txt08メーカーFrom.Text = Nothing Then

                Me.txt08メーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom

                Me.txt08メーカーFrom.Focus()
                mblnERR_On = True

            Else

                ' Nine-character key; the largest nine-digit value, 999999999, is below the
                ' Integer limit of 2147483647, so any nine numeric digits convert.
                intCode = CInt(Mid(Me.txt08メーカーFrom.Text, 1, 9))

                KeyValue(0) = intCode

                RtnRow = gdtbMaker.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl08メーカーNmFrom.Text = ""
                    If Me.txt08メーカーFrom.Text = "0" Then
                        Me.lbl08メーカーNmFrom.Text = ""


                    End If
                Else
                    Me.lbl08メーカーNmFrom.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt8メーカーTo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt08メーカーTo.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        If mintHomeFlag = 1 Then                            '///// ﾎｰﾑ検索の場合
            Me.txt08メーカーTo.Text = mstrCd
            Me.lbl08メーカーNmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt08メーカーTo.NnsErrValue Then

        Else

            If Me.txt08メーカーTo.Text = Nothing Then

                Me.txt08メーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo

                Me.txt08メーカーTo.Focus()
                mblnERR_On = True

            Else

                intCode = CInt(Mid(Me.txt08メーカーTo.Text, 1, 9))

                KeyValue(0) = intCode

                ' The maker To code is searched in gdtbMaker with the same nine-character key as
                ' the From box.
                RtnRow = gdtbMaker.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl08メーカーNmTo.Text = ""
                    If Me.txt08メーカーTo.Text = "999999999" Then
                        Me.lbl08メーカーNmTo.Text = ""

                    End If
                Else
                    Me.lbl08メーカーNmTo.Text = RtnRow.Item("NM").ToString
                End If

            End If

        End If

        ' Val returns a Double, so even nine-digit maker codes compare exactly.
        If mblnChk_Cancel Then
        ElseIf Val(Me.txt08メーカーFrom.Text) > Val(Me.txt08メーカーTo.Text) Then
            If gobjCommDB.FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
            Me.txt08メーカーTo.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Sub txt9クラスFrom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt09クラスFrom.LostFocus

        Dim RtnRow As DataRow                        '戻り用行オブジェクト
        Dim KeyValue(0) As Object                    '検索用キー配列のインスタンス作成　※要素の数は主キーの数
        Dim intCode As Integer                       'コード

        mblnERR_On = False                                  'エラーFLGのリセット

        mconCONTROL = Me.ActiveControl                      'コントロール

        ' Home-search copy for the クラス From box; mstrNm goes straight to the label without
        ' checking gdtbClass.
        If mintHomeFlag = 1 Then                             '///// ﾎｰﾑ検索の場合
            Me.txt09クラスFrom.Text = mstrCd
            Me.lbl09クラスNmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txt09クラスFrom.NnsErrValue Then

        Else

            If Me.txt09クラスFrom.Text = Nothing Then

                Me.txt09クラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom

                Me.txt09クラスFrom.Focus()
                mblnERR_On = True

            Else

                ' Four-character key searched in gdtbClass; a miss blanks lbl09クラスNmFrom and
                ' leaves the typed code in place.
                intCode = CInt(Mid(Me.txt09クラスFrom.Text, 1, 4))

                KeyValue(0) = intCode

                RtnRow = gdtbClass.Rows.Find(KeyValue)

                If RtnRow Is Nothing Then
                    Me.lbl09クラスNmFrom.Text = ""
                    If Me.txt09クラスFrom.Text = "0" Then
                        Me.lbl09クラスNmFrom.Text = ""

                    End If
                Else
                    Me.lbl09クラスNmFrom.Text = RtnRow.Item("NM").ToString
                End If
            End If

        End If

        ' As in every handler, the cancel flag is cleared last, so the next LostFocus runs its
        ' checks unless the flag is set again.
        mblnChk_Cancel = False

    End Sub

#End Region

End Class
