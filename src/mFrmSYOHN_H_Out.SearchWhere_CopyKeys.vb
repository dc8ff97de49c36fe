' Builds extra WHERE conditions from pairs of From/To text boxes, and copies a From value into its
' To box when the user presses Enter or Tab in it. SubSyohn_Where_Add checks each item's mintFlag
' in gudt項目Data and, for enabled items, appends one AND clause on the Y alias to mstrSQL_Where.
' Equal bounds give an equality test and unequal ones a BETWEEN. The KeyDown handlers read
' mintCopyFlag from the same table and set To to From, which makes both bounds equal and so steers
' the later SQL toward the equality form. A copy only affects the SQL if it happens before the
' conditions are built.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form
#Region "SQL作成"
    ''' <summary>
    ''' Appends to mstrSQL_Where rather than replacing it, and each clause opens with AND, so the
    ''' text must already hold a WHERE with a condition. Calling it twice adds every clause twice.
    ''' Every bound passes through CInt or Val, so it enters the SQL as a bare number with no
    ''' quotes.
    ''' </summary>
    Private Sub SubSyohn_Where_Add()
        '### 日付 01
        If gudt項目Data(C_日付).mintFlag = C_ON Then
            ' Slashes are stripped and the remaining digits are read as one integer, so "12/34"
            ' becomes 1234. CInt raises an exception if either box is empty or holds other
            ' characters, so both date boxes must contain only digits and slashes.
            If CInt(Replace(txt01日付From.Text, "/", "")) <> CInt(Replace(txt01日付To.Text, "/", "")) Then
                ' With different bounds the range includes both ends, and a From greater than To
                ' gives a BETWEEN that matches no row.
                Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.SETDATE BETWEEN " & CInt(Replace(txt01日付From.Text, "/", "")) & " AND " & CInt(Replace(txt01日付To.Text, "/", "")) & vbNewLine
            Else
                Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.SETDATE = " & CInt(Replace(txt01日付From.Text, "/", "")) & vbNewLine
            End If
        End If
        '### 店舗 03
        If gudt項目Data(C_店舗).mintFlag = C_ON Then
            ' Store has no full-range shortcut. Val turns blank or non-numeric text into 0, so a
            ' blank From with To 5 gives BETWEEN 0 AND 5, and two blank boxes give TENPO = 0.
            If Val(txt03店舗From.Text) <> Val(txt03店舗To.Text) Then
                Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.TENPO BETWEEN " & Val(txt03店舗From.Text) & " AND " & Val(txt03店舗To.Text) & vbNewLine
            Else
                Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.TENPO = " & Val(txt03店舗From.Text) & vbNewLine
            End If
        End If
        '### 部門 06
        If gudt項目Data(C_部門).mintFlag = C_ON Then
            ' 0 to 9999 counts as the whole range and adds no condition, because the empty Then
            ' branch is what skips the clause. Any other pair, such as 0 to 9998, is filtered.
            If Val(Me.txt06部門From.Text) = 0 And Val(Me.txt06部門To.Text) = 9999 Then
            Else
                ' Equal bounds, as left by the copy handler, produce an equality test: From 12 and
                ' To 12 give "AND Y.BUMON = 12".
                If Val(Me.txt06部門From.Text) <> Val(Me.txt06部門To.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.BUMON BETWEEN " & Val(Me.txt06部門From.Text) & " AND " & Val(Me.txt06部門To.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.BUMON = " & Val(Me.txt06部門From.Text) & vbNewLine
                End If
            End If
        End If
        '### 仕入 07
        If gudt項目Data(C_仕入).mintFlag = C_ON Then
            ' Same skip rule as department, with 999999 as the top of the full range.
            If Val(Me.txt07仕入From.Text) = 0 And Val(Me.txt07仕入To.Text) = 999999 Then
            Else
                If Val(Me.txt07仕入From.Text) <> Val(Me.txt07仕入To.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.SIIRE BETWEEN " & Val(Me.txt07仕入From.Text) & " AND " & Val(Me.txt07仕入To.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.SIIRE = " & Val(Me.txt07仕入From.Text) & vbNewLine
                End If
            End If
        End If
        '### メーカー 08
        If gudt項目Data(C_メーカー).mintFlag = C_ON Then
            ' The full range here is 0 to 999999999, and only that exact pair adds no clause.
            If Val(txt08メーカーFrom.Text) = 0 And Val(txt08メーカーTo.Text) = 999999999 Then
            Else
                If Val(txt08メーカーFrom.Text) <> Val(txt08メーカーTo.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.MAKER BETWEEN " & Val(txt08メーカーFrom.Text) & " AND " & Val(txt08メーカーTo.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.MAKER = " & Val(txt08メーカーFrom.Text) & vbNewLine
                End If
            End If
        End If
        '### クラス
        If gudt項目Data(C_クラス).mintFlag = C_ON Then
            ' The full range is 0 to 9999, as for department.
            If Val(txt09クラスFrom.Text) = 0 And Val(txt09クラスTo.Text) = 9999 Then
            Else
                If Val(txt09クラスFrom.Text) <> Val(txt09クラスTo.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.CLASS BETWEEN " & Val(txt09クラスFrom.Text) & " AND " & Val(txt09クラスTo.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.CLASS = " & Val(txt09クラスFrom.Text) & vbNewLine
                End If
            End If
        End If
        '### 商品
        If gudt項目Data(C_商品).mintFlag = C_ON Then
            ' The 14-digit upper limit is below the point where a Double loses whole-number
            ' precision, so Val compares it exactly.
            If Val(txt10商品From.Text) = 0 And Val(txt10商品To.Text) = 99999999999999 Then
            Else
                If Val(txt10商品From.Text) <> Val(txt10商品To.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.CD BETWEEN " & Val(txt10商品From.Text) & " AND " & Val(txt10商品To.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.CD = " & Val(txt10商品From.Text) & vbNewLine
                End If
            End If
        End If
        '### 棚番号 16
        If gudt項目Data(C_棚番号).mintFlag = C_ON Then
            ' The full range is 0 to 99999999. As with every item, Val reads text such as "12a" as
            ' 12, so trailing characters are dropped from the bound.
            If Val(txt16棚番号From.Text) = 0 And Val(txt16棚番号To.Text) = 99999999 Then
            Else
                If Val(txt16棚番号From.Text) <> Val(txt16棚番号To.Text) Then
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.TANABAN BETWEEN " & Val(txt16棚番号From.Text) & " AND " & Val(txt16棚番号To.Text) & vbNewLine
                Else
                    Me.mstrSQL_Where = Me.mstrSQL_Where & "    AND Y.TANABAN = " & Val(txt16棚番号From.Text) & vbNewLine
                End If
            End If
        End If

    End Sub
#End Region
#Region "コピー処理"
    ''' <summary>
    ''' Every handler in this region follows one pattern: the From text overwrites the To text only
    ''' when the item's mintCopyFlag is 1 and the key is Enter or Tab. The result is a single-value
    ''' range, which SubSyohn_Where_Add turns into an equality test.
    ''' </summary>
    Private Sub txt1日付From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt01日付From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_日付).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                ' Comparing a String to Nothing with = treats Nothing as an empty string, so a
                ' blank From leaves To unchanged. Date and time skip only blank text, not "0".
                If Me.txt01日付From.Text = Nothing Then Exit Sub
                txt01日付To.Text = txt01日付From.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Time follows the date rule, with no check for "0".
    ''' </summary>
    Private Sub txt2時間From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt02時間From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_時間).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt02時間From.Text = Nothing Then Exit Sub
                txt02時間To.Text = txt02時間From.Text
            End If
        End If
    End Sub
    '### 店舗
    Private Sub txt3店舗From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt03店舗From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then                                        'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt03店舗From.Text = Nothing Then Exit Sub
                ' A From of exactly "0" is not copied, so To keeps its value. "00" or " 0" is
                ' still copied, because the test is on the text, not the number.
                If Me.txt03店舗From.Text = "0" Then Exit Sub
                txt03店舗To.Text = txt03店舗From.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same checks as store: a blank or "0" From leaves To untouched, and any other text replaces
    ''' it.
    ''' </summary>
    Private Sub txt4大分類From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt04大分類From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_大分類).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt04大分類From.Text = Nothing Then Exit Sub
                If Me.txt04大分類From.Text = "0" Then Exit Sub
                txt04大分類To.Text = txt04大分類From.Text
            End If
        End If
    End Sub
    Private Sub txt5分類From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt05分類From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_分類).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt05分類From.Text = Nothing Then Exit Sub
                If Me.txt05分類From.Text = "0" Then Exit Sub
                txt05分類To.Text = txt05分類From.Text
            End If
        End If
    End Sub
    Private Sub txt6部門From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt06部門From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_部門).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt06部門From.Text = Nothing Then Exit Sub
                ' Skipping "0" keeps the 0 to 9999 pair intact, and SubSyohn_Where_Add reads that
                ' pair as no filter. Copying it would give BUMON = 0 instead.
                If Me.txt06部門From.Text = "0" Then Exit Sub
                txt06部門To.Text = txt06部門From.Text
            End If
        End If
    End Sub
    Private Sub txt7仕入From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt07仕入From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_仕入).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt07仕入From.Text = Nothing Then Exit Sub
                If Me.txt07仕入From.Text = "0" Then Exit Sub
                ' For supplier the same skip keeps 0 to 999999 unfiltered.
                txt07仕入To.Text = txt07仕入From.Text
            End If
        End If
    End Sub
    Private Sub txt8メーカーFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txt08メーカーFrom.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_メーカー).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt08メーカーFrom.Text = Nothing Then Exit Sub
                If Me.txt08メーカーFrom.Text = "0" Then Exit Sub
                txt08メーカーTo.Text = txt08メーカーFrom.Text
            End If
        End If
    End Sub
    Private Sub txt9クラスFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txt09クラスFrom.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_クラス).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt09クラスFrom.Text = Nothing Then Exit Sub
                If Me.txt09クラスFrom.Text = "0" Then Exit Sub
                txt09クラスTo.Text = txt09クラスFrom.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Skipping "0" preserves the 0 to 99999999999999 pair that SubSyohn_Where_Add leaves
    ''' unfiltered.
    ''' </summary>
    Private Sub txt10商品From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt10商品From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_商品).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt10商品From.Text = Nothing Then Exit Sub
                If Me.txt10商品From.Text = "0" Then Exit Sub
                txt10商品To.Text = txt10商品From.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies under the flag for its own item; each handler indexes gudt項目Data with a different
    ''' constant.
    ''' </summary>
    Private Sub txt11担当From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt11担当From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_担当).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt11担当From.Text = Nothing Then Exit Sub
                If Me.txt11担当From.Text = "0" Then Exit Sub
                txt11担当To.Text = txt11担当From.Text
            End If
        End If
    End Sub
    Private Sub txt12顧客From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt12顧客From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_顧客).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt12顧客From.Text = Nothing Then Exit Sub
                If Me.txt12顧客From.Text = "0" Then Exit Sub
                txt12顧客To.Text = txt12顧客From.Text
            End If
        End If
    End Sub
    Private Sub txt13客層From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt13客層From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_客層).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt13客層From.Text = Nothing Then Exit Sub
                If Me.txt13客層From.Text = "0" Then Exit Sub
                txt13客層To.Text = txt13客層From.Text
            End If
        End If
    End Sub
    Private Sub txt14酒級From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt14酒級From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_酒級).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt14酒級From.Text = Nothing Then Exit Sub
                If Me.txt14酒級From.Text = "0" Then Exit Sub
                txt14酒級To.Text = txt14酒級From.Text
            End If
        End If
    End Sub
    Private Sub txt15レジ番号From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt15レジ番号From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_レジ番号).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt15レジ番号From.Text = Nothing Then Exit Sub
                If Me.txt15レジ番号From.Text = "0" Then Exit Sub
                txt15レジ番号To.Text = txt15レジ番号From.Text
            End If
        End If
    End Sub

    Private Sub txt16棚番号From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt16棚番号From.KeyDown 'コピーF3ｷｰ
        If gudt項目Data(C_棚番号).mintCopyFlag = 1 Then                                                               'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt16棚番号From.Text = Nothing Then Exit Sub
                If Me.txt16棚番号From.Text = "0" Then Exit Sub
                ' Shelf copies follow the same rule, so From 0 with To 99999999 stays unfiltered.
                txt16棚番号To.Text = txt16棚番号From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' From here on, handlers repeat the same rules: the item's own copy flag, Enter or Tab, and no
    ''' copy for blank or "0".
    ''' </summary>
    Private Sub txt17端末番号From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt17端末番号From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_端末番号).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt17端末番号From.Text = Nothing Then Exit Sub
                If Me.txt17端末番号From.Text = "0" Then Exit Sub
                txt17端末番号To.Text = txt17端末番号From.Text
            End If
        End If
    End Sub

    Private Sub txt18区分From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt18区分From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_区分).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt18区分From.Text = Nothing Then Exit Sub
                If Me.txt18区分From.Text = "0" Then Exit Sub
                txt18区分To.Text = txt18区分From.Text
            End If
        End If
    End Sub

    Private Sub txt19振替区分From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt19振替区分From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_振替区分).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt19振替区分From.Text = Nothing Then Exit Sub
                If Me.txt19振替区分From.Text = "0" Then Exit Sub
                txt19振替区分To.Text = txt19振替区分From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each handler reads gudt項目Data when the key is pressed, so changing mintCopyFlag while the
    ''' form is open turns copying on or off at once.
    ''' </summary>
    Private Sub txt20伝票番号From_KeyDown(sender As Object, e As KeyEventArgs) Handles txt20伝票番号From.KeyDown                    'コピーF3ｷｰ
        If gudt項目Data(C_伝票番号).mintCopyFlag = 1 Then                                                      'F3検査JK153
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.txt20伝票番号From.Text = Nothing Then Exit Sub
                If Me.txt20伝票番号From.Text = "0" Then Exit Sub
                txt20伝票番号To.Text = txt20伝票番号From.Text
            End If
        End If
    End Sub

#End Region
End Class
