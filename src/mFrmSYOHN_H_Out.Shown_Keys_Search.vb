' Builds a search form for From/To range conditions and shows its results in a grid. On Shown it
' collects the From and To text boxes into one indexed array and hooks focus handlers that show a
' memo for each field. It also sets up the function-key panel, copies the panel's flags into Fkey,
' resets the screen and puts focus on the store field. KeyDown sends F-keys to the panel, Home to
' a per-field handler, and arrow and page keys to focus moves. The search builds SQL, and
' fcGet_Exec binds the result table to the grid.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    'ｻﾌﾞﾄｰﾀﾙ =============================================================================================

    Private Sub FrmSYOHN_H_Out_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '-------------------------------------------------------------------------------
        'ステップ
        '   該当レコードの読込
        '   初期データの表示
        '   コントロールの制御
        '   初期フォーカスの設定
        '-------------------------------------------------------------------------------
        Dim lngCnt As Integer

        'Load で閉じた画面（Mono は閉じた後も Shown を起こす）は何もしない
        If Me.IsDisposed Then Exit Sub
        'データベースに接続できなかった時は強制終了
        If gbln強制終了 Then
            ' Close does not end this method, so the Exit Sub that follows keeps the rest of setup
            ' from running on a form that is closing.
            Me.Close()
            Exit Sub
        End If

        ' From boxes take the slots named by the C_ constants, while To boxes use literal indices
        ' 31 to 60, so adding a field means changing both halves and mintMax_項目 together.
        cntTextBox(C_日付) = Me.txt01日付From
        cntTextBox(C_時間) = Me.txt02時間From
        cntTextBox(C_店舗) = Me.txt03店舗From
        cntTextBox(C_大分類) = Me.txt04大分類From
        cntTextBox(C_分類) = Me.txt05分類From
        cntTextBox(C_部門) = Me.txt06部門From
        cntTextBox(C_仕入) = Me.txt07仕入From
        cntTextBox(C_メーカー) = Me.txt08メーカーFrom
        cntTextBox(C_クラス) = Me.txt09クラスFrom
        cntTextBox(C_商品) = Me.txt10商品From
        cntTextBox(C_担当) = Me.txt11担当From
        cntTextBox(C_顧客) = Me.txt12顧客From
        cntTextBox(C_客層) = Me.txt13客層From
        cntTextBox(C_酒級) = Me.txt14酒級From
        cntTextBox(C_レジ番号) = Me.txt15レジ番号From
        cntTextBox(C_棚番号) = txt16棚番号From
        cntTextBox(C_端末番号) = txt17端末番号From
        cntTextBox(C_区分) = Me.txt18区分From
        cntTextBox(C_振替区分) = Me.txt19振替区分From
        cntTextBox(C_伝票番号) = Me.txt20伝票番号From
        cntTextBox(C_特売) = txt21特売From
        cntTextBox(C_委託) = Me.txt22委託From
        cntTextBox(C_移動先店舗) = Me.txt23移動先店舗From
        cntTextBox(C_年月) = txt24年月From
        cntTextBox(C_伝票日付) = Me.txt25伝票日付From                      'ADD 2013/04/25 ===============BEG
        cntTextBox(C_入荷日付) = Me.txt26入荷日付From
        cntTextBox(C_発注日付) = Me.txt27発注日付From
        cntTextBox(C_ダミー1) = Me.txt28ダミー1From
        cntTextBox(C_ダミー2) = Me.txt29ダミー2From
        cntTextBox(C_ダミー3) = Me.txt30ダミー3From
        cntTextBox(31) = txt01日付To                                    'ADD 2013/04/25 ===============END
        cntTextBox(32) = Me.txt02時間To
        cntTextBox(33) = Me.txt03店舗To
        cntTextBox(34) = Me.txt04大分類To
        cntTextBox(35) = Me.txt05分類To
        cntTextBox(36) = Me.txt06部門To
        cntTextBox(37) = Me.txt07仕入To
        cntTextBox(38) = Me.txt08メーカーTo
        cntTextBox(39) = Me.txt09クラスTo
        cntTextBox(40) = Me.txt10商品To
        cntTextBox(41) = Me.txt11担当To
        cntTextBox(42) = Me.txt12顧客To
        cntTextBox(43) = Me.txt13客層To
        cntTextBox(44) = Me.txt14酒級To
        cntTextBox(45) = Me.txt15レジ番号To
        cntTextBox(46) = txt16棚番号To
        cntTextBox(47) = txt17端末番号To
        cntTextBox(48) = txt18区分To
        cntTextBox(49) = txt19振替区分To
        cntTextBox(50) = txt20伝票番号To
        cntTextBox(51) = Me.txt21特売To
        cntTextBox(52) = Me.txt22委託To
        cntTextBox(53) = txt23移動先店舗To
        cntTextBox(54) = txt24年月To
        cntTextBox(55) = txt25伝票日付To                                        'ADD 2013/04/25 ===============BEG
        cntTextBox(56) = txt26入荷日付To
        cntTextBox(57) = txt27発注日付To
        cntTextBox(58) = txt28ダミー1To
        cntTextBox(59) = txt29ダミー2To
        cntTextBox(60) = txt30ダミー3To                                         'ADD 2013/04/25 ===============END

        ' Every slot from 1 to mintMax_項目 must be filled above, or AddHandler gets Nothing and
        ' throws; handlers are added again each time this Shown handler runs.
        For lngCnt = 1 To mintMax_項目
            AddHandler cntTextBox(lngCnt).Leave, AddressOf subTextBox_Leave
            AddHandler cntTextBox(lngCnt).GotFocus, AddressOf subTextBox_GotFocus
        Next

        'CONTROL FKEYPANELの初期処理

        Me.CntFP.mcntFP_Init()

        '0は総件数を表す為、FKEY数目チェック
        Me.CntFP.mcntFPintF_FUNC(0) = True
        ' F1 is the only key here that is enabled, given a caption and given colours; entries 3,
        ' 12 and 13 get captions but start disabled.
        Me.CntFP.mcntFPintF_FUNC(1) = True

        Me.CntFP.mcntFPstrL_NAME(1) = "F1"
        Me.CntFP.mcntFPstrB_NAME(1) = "終了"
        Me.CntFP.mcntFPcolBColor(1) = System.Drawing.Color.LightCoral
        Me.CntFP.mcntFPcolFColor(1) = Color.Black

        ' F3 is labelled and coloured but disabled, so turning it on later only needs its flag set
        ' and the panel redrawn.
        Me.CntFP.mcntFPintF_FUNC(3) = False
        Me.CntFP.mcntFPstrL_NAME(3) = "F3"
        Me.CntFP.mcntFPstrB_NAME(3) = "中止"
        Me.CntFP.mcntFPcolBColor(3) = System.Drawing.Color.LightPink
        Me.CntFP.mcntFPcolFColor(3) = Color.Red

        Me.CntFP.mcntFPintF_FUNC(5) = True
        Me.CntFP.mcntFPstrL_NAME(5) = "F5"
        Me.CntFP.mcntFPstrB_NAME(5) = "表示"
        ' The F5 to F8 colours come from shared globals instead of fixed Color values.
        Me.CntFP.mcntFPcolBColor(5) = gcolB表示
        Me.CntFP.mcntFPcolFColor(5) = gcolF表示

        Me.CntFP.mcntFPintF_FUNC(6) = True
        Me.CntFP.mcntFPstrL_NAME(6) = "F6"
        Me.CntFP.mcntFPstrB_NAME(6) = "即印字"
        Me.CntFP.mcntFPcolBColor(6) = gcolB即印字
        Me.CntFP.mcntFPcolFColor(6) = gcolF即印字

        Me.CntFP.mcntFPintF_FUNC(7) = True
        Me.CntFP.mcntFPstrL_NAME(7) = "F7"
        Me.CntFP.mcntFPstrB_NAME(7) = "ＰＤＦ"
        Me.CntFP.mcntFPcolBColor(7) = gcolBＰＤＦ
        Me.CntFP.mcntFPcolFColor(7) = gcolFＰＤＦ

        Me.CntFP.mcntFPintF_FUNC(8) = True
        Me.CntFP.mcntFPstrL_NAME(8) = "F8"
        Me.CntFP.mcntFPstrB_NAME(8) = "ＣＳＶ"
        Me.CntFP.mcntFPcolBColor(8) = gcolBＣＳＶ
        Me.CntFP.mcntFPcolFColor(8) = gcolFＣＳＶ

        Me.CntFP.mcntFPintF_FUNC(11) = True
        Me.CntFP.mcntFPstrL_NAME(11) = "F11"
        Me.CntFP.mcntFPstrB_NAME(11) = "検索"
        Me.CntFP.mcntFPcolBColor(11) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(11) = Color.Black

        Me.CntFP.mcntFPintF_FUNC(12) = False
        Me.CntFP.mcntFPstrL_NAME(12) = "F12"
        Me.CntFP.mcntFPstrB_NAME(12) = "選択"
        Me.CntFP.mcntFPcolBColor(12) = Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(12) = Color.DarkGreen

        Me.CntFP.mcntFPintF_FUNC(13) = False
        ' Entries 13 and 17 reuse the captions F1 and F5 with a trailing space, which keeps them
        ' apart from entries 1 and 5.
        Me.CntFP.mcntFPstrL_NAME(13) = "F1 "
        Me.CntFP.mcntFPstrB_NAME(13) = "担当者"
        Me.CntFP.mcntFPcolBColor(13) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(13) = Color.Black

        Me.CntFP.mcntFPintF_FUNC(17) = True
        Me.CntFP.mcntFPstrL_NAME(17) = "F5 "
        Me.CntFP.mcntFPstrB_NAME(17) = "設定"
        Me.CntFP.mcntFPcolBColor(17) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(17) = Color.Black

        ' Must run after every flag above is set: Fkey keeps these 24 flags so subFkey_Function
        ' can copy them back onto the panel later.
        For lngCnt = 1 To 24
            Fkey(lngCnt) = Me.CntFP.mcntFPintF_FUNC(lngCnt)
        Next lngCnt

        ' Draws the panel with the flags and captions just set.
        Me.CntFP.cntsubFP_Disp(1)

        '初期表示
        Call sub画面初期化()

        ' Clears the cancel flag after initialisation; the Up key sets it again when it leaves
        ' mTxtBox.
        mblnChk_Cancel = False

        Call subTANTO_Get(False)

        'INフォーカスの設定
        Me.txt03店舗From.Focus()

    End Sub

    ''' <summary>
    ''' Copies Fkey back into the panel and redraws it, so changes to Fkey, such as Fkey(F選択) set in
    ''' fcGet_Exec, only show on the panel after this runs.
    ''' </summary>
    Private Sub subFkey_Function()
        ' ********************************************************************************
        '   機能          :Function処理
        '
        '   返り値        :
        '
        '   機能説明      :Functionを表示
        '                :
        '   備考          :
        '
        '   更新履歴      :2008/11/26
        '
        ' ********************************************************************************
        Dim lngCnt As Integer

        'FKEY初期化
        For lngCnt = 1 To 24
            Me.CntFP.mcntFPintF_FUNC(lngCnt) = Fkey(lngCnt)
        Next lngCnt

        Me.CntFP.cntsubFP_Disp(1)
    End Sub


    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        '-------------------------------------------------------------------------------
        'ステップ：TEXT GOT FOCUS
        '-------------------------------------------------------------------------------
        Dim intI As Integer

        ' Selecting the whole text lets typing replace the old value.
        CType(sender, TextBox).SelectAll()
        ' Tag is converted to Integer implicitly and must be a valid index into gudt項目Data, or the
        ' conversion or the lookup fails.
        intI = CType(sender, TextBox).Tag
        Call subメモ設定(intI)

    End Sub

    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        '-------------------------------------------------------------------------------
        'ステップ：TEXT LEAVE
        '-------------------------------------------------------------------------------

        Me.lblMemo1.Text = ""

        ' Stores the form's ActiveControl in mconCONTROL each time a range box loses focus.
        Me.mconCONTROL = Me.ActiveControl

    End Sub

    Private Sub subメモ設定(ByVal intTag As Integer)

        ' The memo text comes from the gudt項目Data entry for the box's Tag, and subTextBox_Leave
        ' clears it again.
        Me.lblMemo1.Text = gudt項目Data.Item(intTag).mstrMemo1

    End Sub

    Private Sub FrmSYOHN_H_Out_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '-------------------------------------------------------------------------------
        'ステップ：キー押下処理
        '               UP KEY              =   BACK FOCUS
        '               DOWN KEY            =   NEXT FOCUS
        '               F1～F24             =   CTRLに定義された処理を実行
        '-------------------------------------------------------------------------------
        Dim intI As Integer

        ' A bare Shift press is ignored here; KeyUp redraws the panel when Shift is released.
        If (e.KeyCode = System.Windows.Forms.Keys.ShiftKey) Then Exit Sub    'ADD 2013/04/25

        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then

            ' Turns the key code into a key number from 1: F5 is 116 - 112 + 1 = 5.
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)


        ElseIf e.KeyCode = Keys.Home Then
            ' Reads the Tag of the active control, so Home only works when focus is on a control
            ' whose Tag is an item index.
            intI = Me.ActiveControl.Tag
            ' Only items with mintHome above zero have a Home action.
            If gudt項目Data.Item(intI).mintHome > 0 Then
                Call subHome_Key_Down(intI)
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Moving back out of mTxtBox sets mblnChk_Cancel first.
            If Me.ActiveControl.Name = "mTxtBox" Then
                '戻るときフォーカスがもしtext時
                mblnChk_Cancel = True
            End If
            ' False moves backward; only tab stops are used, nested controls count, and the search
            ' wraps at the ends.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        ElseIf e.KeyCode = Keys.Down Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        ElseIf e.KeyCode = Keys.PageUp Then                 'ADD 2013/04/23 ==============================================BEG
            ' PageUp jumps to mTxtBox, or to the next control after it when it is disabled;
            ' PageDown goes to the control before it.
            If mTxtBox.Enabled Then
                mTxtBox.Focus()                             'ｶｰｿﾙをplu入力へ移動
            Else
                Me.SelectNextControl(mTxtBox, True, True, True, True)
            End If
        ElseIf e.KeyCode = Keys.PageDown Then
            Me.SelectNextControl(mTxtBox, False, True, True, True)
        End If                                              'ADD 2013/04/23 ==============================================END

    End Sub

    Private Sub FrmSYOHN_H_Out_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' ********************************************************************************
        '   機能          :Shiftキーを離した時の処理
        '
        '   返り値        :
        '
        '   機能説明      :Function処理
        '                :
        '   備考          :
        '
        '   更新履歴      :2008/11/26
        '
        ' ********************************************************************************

        If e.KeyCode = Keys.ShiftKey Then
            Call CntFP.cntsubFP_Disp(1)
        End If
        ' Every key release is marked handled, not only Shift.
        e.Handled = True

    End Sub


    '*** 2010/02/27 ADD START ****************************************
    Private Sub sub検索処理()
        '-------------------------------------------------------------------------------
        'ステップ
        '-------------------------------------------------------------------------------
        mbln有効 = mblnIn有効

        ' Both SQL strings are cleared so nothing from the previous search carries into this one.
        mstrSQL = ""
        mstrSQL_Where = ""

        '検索条件の保存（帳票の条件欄）
        Call sub検索条件設定()

        ' Refresh forces the message to paint now, because the query that follows blocks the UI
        ' thread.
        Me.CntFP.mcntFPstrMsg = "抽出中です。"
        Call Me.CntFP.cntsubFP_Disp(e_FNC.MASTER)
        Me.CntFP.Refresh()
        '項目値NEW SQL SET
        subNewSQL_Set(mintInMaster)

        '選択条件の抽出
        Call subEdit_Selection()

        'SQL作成
        mstrSQL = mstrSQL_Main + Space(1) + mstrSQL_Where + mstrSQL_Order

        ' fcGet_Exec returns True only when at least one row was loaded, so Rows(0) exists here.
        If fcGet_Exec() = True Then
            Call subChangeState(1)
            dgvBody.Select()
            dgvBody.Rows(0).Cells(0).Selected = True
        End If
        ' The progress message is cleared whatever the result.
        Me.CntFP.mcntFPstrMsg = ""
        Call Me.CntFP.cntsubFP_Disp(e_FNC.MASTER)
        Me.CntFP.Refresh()
    End Sub

    Private Function fcGet_Exec() As Boolean
        '-------------------------------------------------------------------------------
        'ステップ
        '-------------------------------------------------------------------------------

        Dim blnTanto As Boolean = False
        ' True when the result has more rows than the grid shows at once; passed to subデータグリッド編集.
        Dim blnFlg_DataGridView As Boolean

        Dim decCnt As Decimal
        Dim intDispRows As Integer

        decCnt = 0
        ' Record counters are reset before each run.
        mdecRec_Cnt = 0
        mdecRec_Cnt_M = 0
        mdecRec_Cnt_T = 0

        Me.Refresh()

        ' If the query fails, the function returns False and leaves the grid unchanged.
        If gobjSetmf.fncSQL_DataTable_EXEC(mstrSQL) = True Then
            gDBTable = gobjSetmf.mDBTable
            ' The grid stays hidden while its source is replaced and is shown again before the
            ' successful return.
            dgvBody.Visible = False

            ''検索した結果の件数をカウントする
            If mintInMode = 0 Then
                ' In mode 0, Fkey(F選択) is turned on here, and the zero-row branch turns it off
                ' again.
                Fkey(F選択) = True
            End If

            decCnt = gDBTable.Rows.Count

            '検索した結果が０件の場合
            If gDBTable.Rows.Count = 0 Then
                ' No rows: the select key is disabled, message 15 is shown if it can be read, and
                ' focus goes to the store or department field.
                Fkey(F選択) = False

                If gobjCommDB.FncGET_MSG(15, 15) Then
                    MsgBox(gobjCommDB.mstrMsg_1)
                End If

                ' When mintInTenpo is nonzero, focus skips the store field and goes to the
                ' department field.
                If mintInTenpo = 0 Then
                    txt03店舗From.Focus()
                Else
                    txt06部門From.Focus()
                End If

                Return False
            Else
                '1000件かチェック
                If gDBTable.Rows.Count >= 1000 Then
                    Dim strMsg As String

                    If gobjCommDB.FncGET_MSG(18, 19) Then
                        Dim strMsg_1 As String = gobjCommDB.mstrMsg_1
                        Dim strMsg_2 As String = gobjCommDB.mstrMsg_2

                        If gobjCommDB.FncGET_MSG(45, 46) Then
                            Dim strMsg_3 As String = gobjCommDB.mstrMsg_1
                            Dim strMsg_4 As String = gobjCommDB.mstrMsg_2

                            If gobjCommDB.FncGET_MSG(47, 0) Then
                                Dim strMsg_5 As String = gobjCommDB.mstrMsg_1

                                ' The count is padded to seven digits: 1234 rows shows as 0001234.
                                strMsg = strMsg_1 + vbCrLf + strMsg_3 + Format(gDBTable.Rows.Count, "0000000") + strMsg_4 + vbCrLf + strMsg_2 + vbCrLf + strMsg_5

                                ' Answering anything but Yes resets the screen, and Exit Function
                                ' returns the default False.
                                If MsgBoxResult.Yes <> MsgBox(strMsg, vbYesNo, "警告") Then
                                    Call sub画面初期化()
                                    Exit Function
                                End If
                            End If
                        End If
                    End If
                End If

            End If

            '---------------------------------------------------------------------------------------------------------
            '明細列数を求める
            intDispRows = CType(((dgvBody.Height - dgvBody.ColumnHeadersHeight) / dgvBody.RowTemplate.Height), Integer)
            ' Visible rows are the grid body height divided by the row height, rounded by CType;
            ' for example (400 - 24) / 22 = 17.09 gives 17, so 18 or more results set the flag.
            If intDispRows < decCnt Then
                blnFlg_DataGridView = True
            Else
                blnFlg_DataGridView = False
            End If

            ' Column layout is applied only while mblnDataGridSet is False.
            If mblnDataGridSet = False Then
                Call subデータグリッド編集(blnFlg_DataGridView)
            End If
            ' The grid binds to gDBTable itself, the table just taken from gobjSetmf.
            dgvBody.DataSource = gDBTable
            dgvBody.Visible = True
            dgvBody.Focus()
            Return True
        Else
            Return False
        End If
    End Function
    '*** 2010/02/27 ADD END ******************************************

End Class
