' Fills the report-condition screen with its starting values: each From/To text box gets a date or
' time derived from the global start values, a store code from the initial setting, or the
' per-item default held in gudt項目Data. Name labels are then cleared, the function-key flags are
' set and redrawn, the selection state is reset, and the memo for the focused box is shown. When
' the configured store is not found in the store table, the form is closed before any later field
' is filled.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    '2-----------------------------------------------------
    '2　クラス内定数定義
    '2-----------------------------------------------------
#Region "クラス内定数定義"

#End Region

    '3-----------------------------------------------------
    '3　クラス内変数定義
    '3-----------------------------------------------------
#Region "クラス内変数定義"

#End Region

    ''' <summary>
    ''' Must run after gudt項目Data, gdtbTenpo and the start date and time globals are loaded, since
    ''' every value is read from them; it also rewrites the shared gintTenpo and gstrTenpoNm.
    ''' </summary>
    Private Sub sub画面初期化()

        '日付
        txt01日付From.Text = Format(gintSTART_Date, "0000/00/00")

        '時間
        txt02時間From.Text = Format(CInt(Mid(gintSTART_Time, 1, 4)), "00:00")

        '店舗
        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
            txt03店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
            gintTenpo = 0
            lbl03店舗NmFrom.Text = vbNullString
            gstrTenpoNm = vbNullString
        Else
            txt03店舗From.Text = gintIni店舗

            gintTenpo = gintIni店舗
            ' Rows.Find searches by the table's primary key, so gdtbTenpo must have its primary
            ' key set on the store code.
            Dim drTenpo As DataRow = gdtbTenpo.Rows.Find(gintTenpo)
            If drTenpo Is Nothing Then
                ' An unknown configured store stops initialization here: the form is closed and
                ' none of the fields below are filled.
                MsgBox("初期設定.xmlの店舗をご確認ください。", MsgBoxStyle.OkOnly, "エラー")
                Me.Close()
                Return
            End If
            lbl03店舗NmFrom.Text = drTenpo.Item("NM").ToString
            gstrTenpoNm = drTenpo.Item("NM").ToString
        End If

        ' Each remaining From box gets the default lower bound stored for its item in gudt項目Data.
        txt04大分類From.Text = gudt項目Data(C_大分類).mlngInitFrom
        txt05分類From.Text = gudt項目Data(C_分類).mlngInitFrom
        txt06部門From.Text = gudt項目Data(C_部門).mlngInitFrom
        txt07仕入From.Text = gudt項目Data(C_仕入).mlngInitFrom
        txt08メーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom
        txt09クラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom
        txt10商品From.Text = gudt項目Data(C_商品).mlngInitFrom
        txt11担当From.Text = gudt項目Data(C_担当).mlngInitFrom
        txt12顧客From.Text = gudt項目Data(C_顧客).mlngInitFrom
        txt13客層From.Text = gudt項目Data(C_客層).mlngInitFrom
        txt14酒級From.Text = gudt項目Data(C_酒級).mlngInitFrom
        txt15レジ番号From.Text = gudt項目Data(C_レジ番号).mlngInitFrom

        txt16棚番号From.Text = gudt項目Data(C_棚番号).mlngInitFrom
        txt17端末番号From.Text = gudt項目Data(C_端末番号).mlngInitFrom
        txt18区分From.Text = gudt項目Data(C_区分).mlngInitFrom
        txt19振替区分From.Text = gudt項目Data(C_振替区分).mlngInitFrom
        txt20伝票番号From.Text = gudt項目Data(C_伝票番号).mlngInitFrom
        txt21特売From.Text = gudt項目Data(C_特売).mlngInitFrom
        txt22委託From.Text = gudt項目Data(C_委託).mlngInitFrom
        txt23移動先店舗From.Text = gudt項目Data(C_移動先店舗).mlngInitFrom


        ' The first six characters of the start date give the year and month: 12345678 becomes
        ' 123456, shown as 1234/56.
        txt24年月From.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
        txt25伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txt26入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txt27発注日付From.Text = Format(gintSTART_Date, "0000/00/00")

        txt28ダミー1From.Text = gudt項目Data(C_ダミー1).mlngInitFrom
        txt29ダミー2From.Text = gudt項目Data(C_ダミー2).mlngInitFrom
        txt30ダミー3From.Text = gudt項目Data(C_ダミー3).mlngInitFrom

        ' The To side repeats the From logic with the same date and time, so each date and time
        ' range starts as a single value.
        txt01日付To.Text = Format(gintSTART_Date, "0000/00/00")

        '時間
        txt02時間To.Text = Format(CInt(Mid(gintSTART_Time, 1, 4)), "00:00")

        '店舗
        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
            ' As on the From side, 99999 or 0 means no fixed store.
            txt03店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
        Else
            ' Only the code is copied here; the To-side store name label is cleared below rather
            ' than looked up.
            txt03店舗To.Text = gintIni店舗
        End If

        ' The remaining To boxes get each item's default upper bound.
        txt04大分類To.Text = gudt項目Data(C_大分類).mlngInitTo
        txt05分類To.Text = gudt項目Data(C_分類).mlngInitTo
        txt06部門To.Text = gudt項目Data(C_部門).mlngInitTo
        txt07仕入To.Text = gudt項目Data(C_仕入).mlngInitTo
        txt08メーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo
        txt09クラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
        txt10商品To.Text = gudt項目Data(C_商品).mlngInitTo
        txt11担当To.Text = gudt項目Data(C_担当).mlngInitTo
        txt12顧客To.Text = gudt項目Data(C_顧客).mlngInitTo
        txt13客層To.Text = gudt項目Data(C_客層).mlngInitTo
        txt14酒級To.Text = gudt項目Data(C_酒級).mlngInitTo
        txt15レジ番号To.Text = gudt項目Data(C_レジ番号).mlngInitTo

        txt16棚番号To.Text = gudt項目Data(C_棚番号).mlngInitTo
        txt17端末番号To.Text = gudt項目Data(C_端末番号).mlngInitTo
        txt18区分To.Text = gudt項目Data(C_区分).mlngInitTo
        txt19振替区分To.Text = gudt項目Data(C_振替区分).mlngInitTo
        txt20伝票番号To.Text = gudt項目Data(C_伝票番号).mlngInitTo
        txt21特売To.Text = gudt項目Data(C_特売).mlngInitTo
        txt22委託To.Text = gudt項目Data(C_委託).mlngInitTo
        txt23移動先店舗To.Text = gudt項目Data(C_移動先店舗).mlngInitTo

        txt24年月To.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
        txt25伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txt26入荷日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txt27発注日付To.Text = Format(gintSTART_Date, "0000/00/00")

        txt28ダミー1To.Text = gudt項目Data(C_ダミー1).mlngInitTo
        txt29ダミー2To.Text = gudt項目Data(C_ダミー2).mlngInitTo
        txt30ダミー3To.Text = gudt項目Data(C_ダミー3).mlngInitTo

        ' Clearing the name labels keeps names from an earlier lookup from showing against the new
        ' codes; lbl03店舗NmFrom is not cleared because it was set in the store branch above.
        lbl01日付NmFrom.Text = vbNullString
        lbl01日付NmTo.Text = vbNullString
        lbl02時間NmFrom.Text = vbNullString
        lbl02時間NmTo.Text = vbNullString
        lbl03店舗NmTo.Text = vbNullString
        '初期設定を参照する為、ラベル追加
        lbl04大分類NmFrom.Text = vbNullString
        lbl04大分類NmTo.Text = vbNullString
        lbl05分類NmFrom.Text = vbNullString
        lbl05分類NmTo.Text = vbNullString
        lbl06部門NmFrom.Text = vbNullString
        lbl06部門NmTo.Text = vbNullString
        lbl07仕入NmFrom.Text = vbNullString
        lbl07仕入NmTo.Text = vbNullString
        lbl08メーカーNmFrom.Text = vbNullString
        lbl08メーカーNmTo.Text = vbNullString
        lbl09クラスNmFrom.Text = vbNullString
        lbl09クラスNmTo.Text = vbNullString
        lbl10商品NmFrom.Text = vbNullString
        lbl10商品NmTo.Text = vbNullString
        lbl11担当NmFrom.Text = vbNullString
        lbl11担当NmTo.Text = vbNullString
        lbl12顧客NmFrom.Text = vbNullString
        lbl12顧客NmTo.Text = vbNullString
        lbl13客層NmFrom.Text = vbNullString
        lbl13客層NmTo.Text = vbNullString
        lbl14酒級NmFrom.Text = vbNullString
        lbl14酒級NmTo.Text = vbNullString
        lbl15レジ番号NmFrom.Text = vbNullString
        lbl15レジ番号NmTo.Text = vbNullString
        lbl16棚番号NmFrom.Text = vbNullString
        lbl16棚番号NmTo.Text = vbNullString
        lbl17端末番号NmFrom.Text = vbNullString
        lbl17端末番号NmTo.Text = vbNullString
        lbl18区分NmFrom.Text = vbNullString
        lbl18区分NmTo.Text = vbNullString
        lbl19振替区分NmFrom.Text = vbNullString
        lbl19振替区分NmTo.Text = vbNullString
        lbl20伝票番号NmFrom.Text = vbNullString
        lbl20伝票番号NmTo.Text = vbNullString
        lbl21特売NmFrom.Text = vbNullString
        lbl21特売NmTo.Text = vbNullString
        lbl22委託NmFrom.Text = vbNullString
        lbl22委託NmTo.Text = vbNullString
        lbl23移動先店舗NmFrom.Text = vbNullString
        lbl23移動先店舗NmTo.Text = vbNullString


        lbl24年月NmFrom.Text = vbNullString
        lbl24年月NmTo.Text = vbNullString
        lbl25伝票日付NmFrom.Text = vbNullString
        lbl25伝票日付NmTo.Text = vbNullString
        lbl26入荷日付NmFrom.Text = vbNullString
        lbl26入荷日付NmTo.Text = vbNullString
        lbl27発注日付NmFrom.Text = vbNullString
        lbl27発注日付NmTo.Text = vbNullString
        lbl28ダミー1NmFrom.Text = vbNullString
        lbl28ダミー1NmTo.Text = vbNullString
        lbl29ダミー2NmFrom.Text = vbNullString
        lbl29ダミー2NmTo.Text = vbNullString
        lbl30ダミー3NmFrom.Text = vbNullString
        lbl30ダミー3NmTo.Text = vbNullString

        ' These flags enable the close, cancel, 担当 and 設定 keys and disable the print, immediate
        ' print, PDF and CSV keys; subFkey_Function must be called after them so the displayed
        ' keys match the new flags.
        Fkey(F終了) = True
        Fkey(F中止) = True
        Fkey(F印刷) = False
        Fkey(F即印刷) = False
        Fkey(FＰＤＦ) = False
        Fkey(FＣＳＶ) = False
        Fkey(F担当) = True
        Fkey(F設定) = True

        'ファンクションキー表示
        subFkey_Function()

        ' Resets the cancel check flag, then puts focus on the text box held in mTxtBox, whose Tag
        ' is later passed to subメモ設定.
        mblnChk_Cancel = False
        mTxtBox.Focus()

        ' Selects the first radio option and hides the result grid, so the screen starts with the
        ' conditions only.
        rbn1_1.Checked = True
        dgvBody.Visible = False

        'メモ表示
        subメモ設定(CType(mTxtBox.Tag, Integer))

    End Sub


End Class
