' Copies the search conditions typed on the form into the shared condition table gPara基本, with one
' entry per item index. gudt項目Data decides which items are in use and whether the To box of each
' is active. For every item whose mintFlag equals C_ON, the From text is converted to Long, along
' with the To text when mintToTxtFlag is 1, and stored as lngFrom and lngTo; blnWhereFlag records
' whether a range was taken. Items that are off are not touched. Date, time and year-month texts
' lose their separators before conversion, and any non-numeric text stops the routine where it
' occurs.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 検索条件設定
    ''' </summary>
    Private Sub sub検索条件設定()
        'Fromと Toに入力がある場合は全項目WHERE条件
        '-- YYYYMMDD YYYYMMDD ----------------------------------------------------------------
        If gudt項目Data(C_日付).mintFlag = C_ON Then
            ' Only an exact value of 1 selects the From–To form. Any other value of mintToTxtFlag,
            ' including 0, falls to the single-value branch.
            If gudt項目Data(C_日付).mintToTxtFlag = 1 Then
                ' The flag is set before the conversions below, so if either CLng fails, the entry
                ' already reads True while lngFrom and lngTo still hold their earlier values.
                gPara基本(C_日付).blnWhereFlag = True
                ' Replace drops every slash, so text in YYYY/MM/DD form becomes an eight-digit
                ' YYYYMMDD number whose numeric order follows calendar order. Empty or non-numeric
                ' text makes CLng throw, and the routine ends here.
                gPara基本(C_日付).lngFrom = CLng(Replace(txt01日付From.Text, "/", ""))
                ' No check that To is not below From is made; the pair is stored exactly as typed.
                gPara基本(C_日付).lngTo = CLng(Replace(txt01日付To.Text, "/", ""))
            Else
                ' In the single-value form the To box is never read, even if it holds text, and
                ' both bounds come from the From box.
                gPara基本(C_日付).blnWhereFlag = False
                gPara基本(C_日付).lngFrom = CLng(Replace(txt01日付From.Text, "/", ""))
                ' lngTo repeats the From conversion rather than copying lngFrom, so both bounds
                ' are parsed from the same text and end up equal.
                gPara基本(C_日付).lngTo = CLng(Replace(txt01日付From.Text, "/", ""))

            End If
        End If

        '-- 時間 --------------------------------------------------------------------------
        If gudt項目Data(C_時間).mintFlag = C_ON Then
            ' Same From–To decision as the date item, applied to the time boxes.
            If gudt項目Data(C_時間).mintToTxtFlag = 1 Then
                gPara基本(C_時間).blnWhereFlag = True
                ' Colons are removed, so 09:30 becomes 930 and 23:59 becomes 2359. Fixed-width
                ' HHMM digits read as a number keep time order even with the leading zero lost.
                gPara基本(C_時間).lngFrom = CLng(Replace(txt02時間From.Text, ":", ""))
                gPara基本(C_時間).lngTo = CLng(Replace(txt02時間To.Text, ":", ""))
            Else
                ' As for the date item, an inactive To box collapses the condition to the From
                ' value alone.
                gPara基本(C_時間).blnWhereFlag = False
                gPara基本(C_時間).lngFrom = CLng(Replace(txt02時間From.Text, ":", ""))
                gPara基本(C_時間).lngTo = CLng(Replace(txt02時間From.Text, ":", ""))
            End If
        End If

        '-- 店舗 --------------------------------------------------------------------------
        If gudt項目Data(C_店舗).mintFlag = C_ON Then
            ' From here on, code items are converted as plain numbers with no separator removed.
            ' Text that CLng cannot read as a number raises an error.
            If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                gPara基本(C_店舗).blnWhereFlag = True
                ' CLng rounds a fractional entry to the nearest whole number, with halves going to
                ' the even neighbour, so 2.5 is stored as 2 and 3.5 as 4.
                gPara基本(C_店舗).lngFrom = CLng(txt03店舗From.Text)
                gPara基本(C_店舗).lngTo = CLng(txt03店舗To.Text)
            Else
                ' Single-value form: From text 15 gives lngFrom 15 and lngTo 15, with blnWhereFlag
                ' False.
                gPara基本(C_店舗).blnWhereFlag = False
                gPara基本(C_店舗).lngFrom = CLng(txt03店舗From.Text)
                gPara基本(C_店舗).lngTo = CLng(txt03店舗From.Text)
            End If
        End If

        '-- 大分類 ------------------------------------------------------------------------
        If gudt項目Data(C_大分類).mintFlag = C_ON Then
            ' Each block reads only its own index in gudt項目Data and writes only the same index in
            ' gPara基本, so one item's block never affects another item's entry.
            If gudt項目Data(C_大分類).mintToTxtFlag = 1 Then
                gPara基本(C_大分類).blnWhereFlag = True
                ' The bounds are Long, so codes up to 9,223,372,036,854,775,807 fit; a longer
                ' digit string makes CLng overflow.
                gPara基本(C_大分類).lngFrom = CLng(txt04大分類From.Text)
                gPara基本(C_大分類).lngTo = CLng(txt04大分類To.Text)
            Else
                ' A range stored for this index by an earlier call is overwritten here by the
                ' single value, not merged with it.
                gPara基本(C_大分類).blnWhereFlag = False
                gPara基本(C_大分類).lngFrom = CLng(txt04大分類From.Text)
                gPara基本(C_大分類).lngTo = CLng(txt04大分類From.Text)
            End If
        End If

        '-- 分類 --------------------------------------------------------------------------
        If gudt項目Data(C_分類).mintFlag = C_ON Then
            ' The number in each control name follows the block order: the fifth block uses txt05.
            ' Each index constant and its control pair have to stay matched when items are added
            ' or moved.
            If gudt項目Data(C_分類).mintToTxtFlag = 1 Then
                gPara基本(C_分類).blnWhereFlag = True
                ' From and To are converted separately, so an error in the To box leaves lngFrom
                ' already updated for this item.
                gPara基本(C_分類).lngFrom = CLng(txt05分類From.Text)
                gPara基本(C_分類).lngTo = CLng(txt05分類To.Text)
            Else
                gPara基本(C_分類).blnWhereFlag = False
                gPara基本(C_分類).lngFrom = CLng(txt05分類From.Text)
                gPara基本(C_分類).lngTo = CLng(txt05分類From.Text)
            End If
        End If

        '-- 部門 --------------------------------------------------------------------------
        If gudt項目Data(C_部門).mintFlag = C_ON Then
            ' An item whose mintFlag is not C_ON skips this whole block, so its gPara基本 entry
            ' keeps whatever it held before the call.
            If gudt項目Data(C_部門).mintToTxtFlag = 1 Then
                gPara基本(C_部門).blnWhereFlag = True
                gPara基本(C_部門).lngFrom = CLng(txt06部門From.Text)
                gPara基本(C_部門).lngTo = CLng(txt06部門To.Text)
            Else
                gPara基本(C_部門).blnWhereFlag = False
                ' With From text 300, the entry becomes 300 to 300 and blnWhereFlag False.
                gPara基本(C_部門).lngFrom = CLng(txt06部門From.Text)
                gPara基本(C_部門).lngTo = CLng(txt06部門From.Text)
            End If
        End If

        '-- 仕入先 ------------------------------------------------------------------------
        If gudt項目Data(C_仕入).mintFlag = C_ON Then
            ' Index C_仕入 pairs with the txt07 controls; otherwise the same two-branch pattern
            ' applies.
            If gudt項目Data(C_仕入).mintToTxtFlag = 1 Then
                gPara基本(C_仕入).blnWhereFlag = True
                ' From 100 and To 199 are stored as lngFrom 100 and lngTo 199, with blnWhereFlag
                ' True.
                gPara基本(C_仕入).lngFrom = CLng(txt07仕入From.Text)
                gPara基本(C_仕入).lngTo = CLng(txt07仕入To.Text)
            Else
                gPara基本(C_仕入).blnWhereFlag = False
                gPara基本(C_仕入).lngFrom = CLng(txt07仕入From.Text)
                gPara基本(C_仕入).lngTo = CLng(txt07仕入From.Text)
            End If
        End If

        '-- メーカー ----------------------------------------------------------------------
        If gudt項目Data(C_メーカー).mintFlag = C_ON Then
            ' Same decision for the メーカー item, driven by its own mintToTxtFlag.
            If gudt項目Data(C_メーカー).mintToTxtFlag = 1 Then
                gPara基本(C_メーカー).blnWhereFlag = True
                ' Leading zeros are lost in conversion, so 0012 and 12 store the same value 12.
                gPara基本(C_メーカー).lngFrom = CLng(txt08メーカーFrom.Text)
                gPara基本(C_メーカー).lngTo = CLng(txt08メーカーTo.Text)
            Else
                gPara基本(C_メーカー).blnWhereFlag = False
                gPara基本(C_メーカー).lngFrom = CLng(txt08メーカーFrom.Text)
                gPara基本(C_メーカー).lngTo = CLng(txt08メーカーFrom.Text)
            End If
        End If

        '-- クラス ------------------------------------------------------------------------
        If gudt項目Data(C_クラス).mintFlag = C_ON Then
            ' The クラス item follows the same rule: a range only when its To box is flagged.
            If gudt項目Data(C_クラス).mintToTxtFlag = 1 Then
                gPara基本(C_クラス).blnWhereFlag = True
                gPara基本(C_クラス).lngFrom = CLng(txt09クラスFrom.Text)
                gPara基本(C_クラス).lngTo = CLng(txt09クラスTo.Text)
            Else
                ' With the To box inactive, the To text is ignored even when it differs from From.
                gPara基本(C_クラス).blnWhereFlag = False
                gPara基本(C_クラス).lngFrom = CLng(txt09クラスFrom.Text)
                gPara基本(C_クラス).lngTo = CLng(txt09クラスFrom.Text)
            End If
        End If

        '-- 商品 --------------------------------------------------------------------------
        If gudt項目Data(C_商品).mintFlag = C_ON Then
            ' The 商品 item uses the txt10 pair.
            If gudt項目Data(C_商品).mintToTxtFlag = 1 Then
                gPara基本(C_商品).blnWhereFlag = True
                ' A To value smaller than From is kept as entered; for example, From 50 and To 20
                ' store 50 and 20.
                gPara基本(C_商品).lngFrom = CLng(txt10商品From.Text)
                gPara基本(C_商品).lngTo = CLng(txt10商品To.Text)
            Else
                gPara基本(C_商品).blnWhereFlag = False
                gPara基本(C_商品).lngFrom = CLng(txt10商品From.Text)
                gPara基本(C_商品).lngTo = CLng(txt10商品From.Text)
            End If
        End If

        '-- 担当 --------------------------------------------------------------------------
        If gudt項目Data(C_担当).mintFlag = C_ON Then
            ' The 担当 item uses the txt11 pair and the same conversion.
            If gudt項目Data(C_担当).mintToTxtFlag = 1 Then
                gPara基本(C_担当).blnWhereFlag = True
                gPara基本(C_担当).lngFrom = CLng(txt11担当From.Text)
                gPara基本(C_担当).lngTo = CLng(txt11担当To.Text)
            Else
                ' The flag False together with equal bounds marks a single-value condition for
                ' this index.
                gPara基本(C_担当).blnWhereFlag = False
                gPara基本(C_担当).lngFrom = CLng(txt11担当From.Text)
                gPara基本(C_担当).lngTo = CLng(txt11担当From.Text)
            End If
        End If


        '-- 顧客 --------------------------------------------------------------------------
        If gudt項目Data(C_顧客).mintFlag = C_ON Then
            ' Same pattern for 顧客, index C_顧客 with the txt12 pair.
            If gudt項目Data(C_顧客).mintToTxtFlag = 1 Then
                gPara基本(C_顧客).blnWhereFlag = True
                ' Surrounding spaces are accepted by CLng, so " 25 " stores 25.
                gPara基本(C_顧客).lngFrom = CLng(txt12顧客From.Text)
                gPara基本(C_顧客).lngTo = CLng(txt12顧客To.Text)
            Else
                gPara基本(C_顧客).blnWhereFlag = False
                gPara基本(C_顧客).lngFrom = CLng(txt12顧客From.Text)
                gPara基本(C_顧客).lngTo = CLng(txt12顧客From.Text)
            End If
        End If

        '-- 客層 --------------------------------------------------------------------------
        If gudt項目Data(C_客層).mintFlag = C_ON Then
            ' Same pattern for 客層 with the txt13 pair.
            If gudt項目Data(C_客層).mintToTxtFlag = 1 Then
                gPara基本(C_客層).blnWhereFlag = True
                gPara基本(C_客層).lngFrom = CLng(txt13客層From.Text)
                gPara基本(C_客層).lngTo = CLng(txt13客層To.Text)
            Else
                gPara基本(C_客層).blnWhereFlag = False
                gPara基本(C_客層).lngFrom = CLng(txt13客層From.Text)
                gPara基本(C_客層).lngTo = CLng(txt13客層From.Text)
            End If
        End If

        '-- 酒級 --------------------------------------------------------------------------
        If gudt項目Data(C_酒級).mintFlag = C_ON Then
            ' Same pattern for 酒級 with the txt14 pair.
            If gudt項目Data(C_酒級).mintToTxtFlag = 1 Then
                gPara基本(C_酒級).blnWhereFlag = True
                ' A negative sign is accepted by CLng, so -3 is stored as -3 and takes part in the
                ' range as typed.
                gPara基本(C_酒級).lngFrom = CLng(txt14酒級From.Text)
                gPara基本(C_酒級).lngTo = CLng(txt14酒級To.Text)
            Else
                gPara基本(C_酒級).blnWhereFlag = False
                gPara基本(C_酒級).lngFrom = CLng(txt14酒級From.Text)
                gPara基本(C_酒級).lngTo = CLng(txt14酒級From.Text)
            End If
        End If

        '-- レジ番号 ----------------------------------------------------------------------
        If gudt項目Data(C_レジ番号).mintFlag = C_ON Then
            ' Same pattern for レジ番号 with the txt15 pair.
            If gudt項目Data(C_レジ番号).mintToTxtFlag = 1 Then
                gPara基本(C_レジ番号).blnWhereFlag = True
                gPara基本(C_レジ番号).lngFrom = CLng(txt15レジ番号From.Text)
                gPara基本(C_レジ番号).lngTo = CLng(txt15レジ番号To.Text)
            Else
                gPara基本(C_レジ番号).blnWhereFlag = False
                gPara基本(C_レジ番号).lngFrom = CLng(txt15レジ番号From.Text)
                gPara基本(C_レジ番号).lngTo = CLng(txt15レジ番号From.Text)
            End If
        End If

        '-- 棚番号 ------------------------------------------------------------------------
        If gudt項目Data(C_棚番号).mintFlag = C_ON Then
            ' Same pattern for 棚番号 with the txt16 pair.
            If gudt項目Data(C_棚番号).mintToTxtFlag = 1 Then
                gPara基本(C_棚番号).blnWhereFlag = True
                gPara基本(C_棚番号).lngFrom = CLng(txt16棚番号From.Text)
                gPara基本(C_棚番号).lngTo = CLng(txt16棚番号To.Text)
            Else
                gPara基本(C_棚番号).blnWhereFlag = False
                gPara基本(C_棚番号).lngFrom = CLng(txt16棚番号From.Text)
                gPara基本(C_棚番号).lngTo = CLng(txt16棚番号From.Text)
            End If
        End If

        '-- 端末番号 ----------------------------------------------------------------------
        If gudt項目Data(C_端末番号).mintFlag = C_ON Then
            ' Same pattern for 端末番号 with the txt17 pair.
            If gudt項目Data(C_端末番号).mintToTxtFlag = 1 Then
                gPara基本(C_端末番号).blnWhereFlag = True
                gPara基本(C_端末番号).lngFrom = CLng(txt17端末番号From.Text)
                gPara基本(C_端末番号).lngTo = CLng(txt17端末番号To.Text)
            Else
                gPara基本(C_端末番号).blnWhereFlag = False
                gPara基本(C_端末番号).lngFrom = CLng(txt17端末番号From.Text)
                gPara基本(C_端末番号).lngTo = CLng(txt17端末番号From.Text)
            End If
        End If

        '-- 区分 --------------------------------------------------------------------------
        If gudt項目Data(C_区分).mintFlag = C_ON Then
            ' Same pattern for 区分 with the txt18 pair.
            If gudt項目Data(C_区分).mintToTxtFlag = 1 Then
                gPara基本(C_区分).blnWhereFlag = True
                ' Both bounds go through CLng, so an empty From or To box throws rather than
                ' standing for "no limit".
                gPara基本(C_区分).lngFrom = CLng(txt18区分From.Text)
                gPara基本(C_区分).lngTo = CLng(txt18区分To.Text)
            Else
                gPara基本(C_区分).blnWhereFlag = False
                gPara基本(C_区分).lngFrom = CLng(txt18区分From.Text)
                gPara基本(C_区分).lngTo = CLng(txt18区分From.Text)
            End If
        End If

        '-- 振替区分 ----------------------------------------------------------------------
        If gudt項目Data(C_振替区分).mintFlag = C_ON Then
            ' Same pattern for 振替区分 with the txt19 pair.
            If gudt項目Data(C_振替区分).mintToTxtFlag = 1 Then
                gPara基本(C_振替区分).blnWhereFlag = True
                gPara基本(C_振替区分).lngFrom = CLng(txt19振替区分From.Text)
                gPara基本(C_振替区分).lngTo = CLng(txt19振替区分To.Text)
            Else
                gPara基本(C_振替区分).blnWhereFlag = False
                gPara基本(C_振替区分).lngFrom = CLng(txt19振替区分From.Text)
                gPara基本(C_振替区分).lngTo = CLng(txt19振替区分From.Text)
            End If
        End If

        '-- 伝票番号 ----------------------------------------------------------------------
        If gudt項目Data(C_伝票番号).mintFlag = C_ON Then
            ' Same pattern for 伝票番号 with the txt20 pair.
            If gudt項目Data(C_伝票番号).mintToTxtFlag = 1 Then
                gPara基本(C_伝票番号).blnWhereFlag = True
                gPara基本(C_伝票番号).lngFrom = CLng(txt20伝票番号From.Text)
                gPara基本(C_伝票番号).lngTo = CLng(txt20伝票番号To.Text)
            Else
                gPara基本(C_伝票番号).blnWhereFlag = False
                gPara基本(C_伝票番号).lngFrom = CLng(txt20伝票番号From.Text)
                gPara基本(C_伝票番号).lngTo = CLng(txt20伝票番号From.Text)
            End If
        End If

        '-- 特売 --------------------------------------------------------------------------
        If gudt項目Data(C_特売).mintFlag = C_ON Then
            ' Same pattern for 特売 with the txt21 pair.
            If gudt項目Data(C_特売).mintToTxtFlag = 1 Then
                gPara基本(C_特売).blnWhereFlag = True
                gPara基本(C_特売).lngFrom = CLng(txt21特売From.Text)
                gPara基本(C_特売).lngTo = CLng(txt21特売To.Text)
            Else
                gPara基本(C_特売).blnWhereFlag = False
                gPara基本(C_特売).lngFrom = CLng(txt21特売From.Text)
                gPara基本(C_特売).lngTo = CLng(txt21特売From.Text)
            End If
        End If

        '-- 委託 --------------------------------------------------------------------------
        If gudt項目Data(C_委託).mintFlag = C_ON Then
            ' Same pattern for 委託 with the txt22 pair.
            If gudt項目Data(C_委託).mintToTxtFlag = 1 Then
                gPara基本(C_委託).blnWhereFlag = True
                gPara基本(C_委託).lngFrom = CLng(txt22委託From.Text)
                gPara基本(C_委託).lngTo = CLng(txt22委託To.Text)
            Else
                gPara基本(C_委託).blnWhereFlag = False
                gPara基本(C_委託).lngFrom = CLng(txt22委託From.Text)
                gPara基本(C_委託).lngTo = CLng(txt22委託From.Text)
            End If
        End If

        '-- 移動先店舗 --------------------------------------------------------------------
        If gudt項目Data(C_移動先店舗).mintFlag = C_ON Then
            ' 移動先店舗 has its own index, C_移動先店舗, separate from C_店舗, so each keeps its own flag and
            ' bounds.
            If gudt項目Data(C_移動先店舗).mintToTxtFlag = 1 Then
                gPara基本(C_移動先店舗).blnWhereFlag = True
                gPara基本(C_移動先店舗).lngFrom = CLng(txt23移動先店舗From.Text)
                gPara基本(C_移動先店舗).lngTo = CLng(txt23移動先店舗To.Text)
            Else
                gPara基本(C_移動先店舗).blnWhereFlag = False
                gPara基本(C_移動先店舗).lngFrom = CLng(txt23移動先店舗From.Text)
                gPara基本(C_移動先店舗).lngTo = CLng(txt23移動先店舗From.Text)
            End If
        End If


        '-- 年月 --------------------------------------------------------------------------
        If gudt項目Data(C_年月).mintFlag = C_ON Then
            ' The year-month item returns to separator removal like the date items.
            If gudt項目Data(C_年月).mintToTxtFlag = 1 Then
                gPara基本(C_年月).blnWhereFlag = True
                ' Slashes are removed, so text in YYYY/MM form becomes a six-digit YYYYMM number
                ' that orders by year, then month.
                gPara基本(C_年月).lngFrom = CLng(Replace(txt24年月From.Text, "/", ""))
                gPara基本(C_年月).lngTo = CLng(Replace(txt24年月To.Text, "/", ""))
            Else
                gPara基本(C_年月).blnWhereFlag = False
                gPara基本(C_年月).lngFrom = CLng(Replace(txt24年月From.Text, "/", ""))
                ' Both bounds come from the same From text, so the result is one year-month value.
                gPara基本(C_年月).lngTo = CLng(Replace(txt24年月From.Text, "/", ""))
            End If
        End If

        '-- 伝票日付 ----------------------------------------------------------------------
        If gudt項目Data(C_伝票日付).mintFlag = C_ON Then
            ' This date item and the two after it follow the first date block exactly: slashes
            ' removed, eight digits stored.
            If gudt項目Data(C_伝票日付).mintToTxtFlag = 1 Then
                gPara基本(C_伝票日付).blnWhereFlag = True
                gPara基本(C_伝票日付).lngFrom = CLng(Replace(txt25伝票日付From.Text, "/", ""))
                gPara基本(C_伝票日付).lngTo = CLng(Replace(txt25伝票日付To.Text, "/", ""))
            Else
                gPara基本(C_伝票日付).blnWhereFlag = False
                gPara基本(C_伝票日付).lngFrom = CLng(Replace(txt25伝票日付From.Text, "/", ""))
                gPara基本(C_伝票日付).lngTo = CLng(Replace(txt25伝票日付From.Text, "/", ""))
            End If
        End If

        '-- 入荷日付 ----------------------------------------------------------------------
        If gudt項目Data(C_入荷日付).mintFlag = C_ON Then
            ' Same date handling, using the txt26 pair.
            If gudt項目Data(C_入荷日付).mintToTxtFlag = 1 Then
                gPara基本(C_入荷日付).blnWhereFlag = True
                gPara基本(C_入荷日付).lngFrom = CLng(Replace(txt26入荷日付From.Text, "/", ""))
                gPara基本(C_入荷日付).lngTo = CLng(Replace(txt26入荷日付To.Text, "/", ""))
            Else
                gPara基本(C_入荷日付).blnWhereFlag = False
                gPara基本(C_入荷日付).lngFrom = CLng(Replace(txt26入荷日付From.Text, "/", ""))
                gPara基本(C_入荷日付).lngTo = CLng(Replace(txt26入荷日付From.Text, "/", ""))
            End If
        End If

        '-- 発注日付 ----------------------------------------------------------------------
        If gudt項目Data(C_発注日付).mintFlag = C_ON Then
            ' Same date handling, using the txt27 pair.
            If gudt項目Data(C_発注日付).mintToTxtFlag = 1 Then
                gPara基本(C_発注日付).blnWhereFlag = True
                gPara基本(C_発注日付).lngFrom = CLng(Replace(txt27発注日付From.Text, "/", ""))
                gPara基本(C_発注日付).lngTo = CLng(Replace(txt27発注日付To.Text, "/", ""))
            Else
                gPara基本(C_発注日付).blnWhereFlag = False
                gPara基本(C_発注日付).lngFrom = CLng(Replace(txt27発注日付From.Text, "/", ""))
                gPara基本(C_発注日付).lngTo = CLng(Replace(txt27発注日付From.Text, "/", ""))
            End If
        End If

        '-- ダミー１ ----------------------------------------------------------------------
        If gudt項目Data(C_ダミー1).mintFlag = C_ON Then
            ' The ダミー items are processed like the numeric code items, with no separator removal.
            If gudt項目Data(C_ダミー1).mintToTxtFlag = 1 Then
                gPara基本(C_ダミー1).blnWhereFlag = True
                gPara基本(C_ダミー1).lngFrom = CLng(txt28ダミー1From.Text)
                gPara基本(C_ダミー1).lngTo = CLng(txt28ダミー1To.Text)
            Else
                gPara基本(C_ダミー1).blnWhereFlag = False
                gPara基本(C_ダミー1).lngFrom = CLng(txt28ダミー1From.Text)
                gPara基本(C_ダミー1).lngTo = CLng(txt28ダミー1From.Text)
            End If
        End If

        '-- ダミー２ ----------------------------------------------------------------------
        If gudt項目Data(C_ダミー2).mintFlag = C_ON Then
            ' Same numeric handling for ダミー2 with the txt29 pair.
            If gudt項目Data(C_ダミー2).mintToTxtFlag = 1 Then
                gPara基本(C_ダミー2).blnWhereFlag = True
                gPara基本(C_ダミー2).lngFrom = CLng(txt29ダミー2From.Text)
                gPara基本(C_ダミー2).lngTo = CLng(txt29ダミー2To.Text)
            Else
                gPara基本(C_ダミー2).blnWhereFlag = False
                gPara基本(C_ダミー2).lngFrom = CLng(txt29ダミー2From.Text)
                gPara基本(C_ダミー2).lngTo = CLng(txt29ダミー2From.Text)
            End If
        End If

        '-- ダミー３ ----------------------------------------------------------------------
        If gudt項目Data(C_ダミー3).mintFlag = C_ON Then
            ' The ダミー3 block runs last; if every earlier conversion succeeded, all active items
            ' have been written by the time it finishes.
            If gudt項目Data(C_ダミー3).mintToTxtFlag = 1 Then
                gPara基本(C_ダミー3).blnWhereFlag = True
                gPara基本(C_ダミー3).lngFrom = CLng(txt30ダミー3From.Text)
                gPara基本(C_ダミー3).lngTo = CLng(txt30ダミー3To.Text)
            Else
                gPara基本(C_ダミー3).blnWhereFlag = False
                gPara基本(C_ダミー3).lngFrom = CLng(txt30ダミー3From.Text)
                ' After this block the routine returns with no result value; its effect exists
                ' only in the gPara基本 entries it changed.
                gPara基本(C_ダミー3).lngTo = CLng(txt30ダミー3From.Text)
            End If
        End If

    End Sub


End Class
