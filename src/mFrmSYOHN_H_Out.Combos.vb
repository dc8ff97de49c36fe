' Handles the dropdown lists that pick From and To codes for several master tables: maker (To
' only), supplier, classification, major classification and store. When a list opens, the DropDown
' handler saves its Left and Width in a pair of form fields shared by that kind's From and To
' lists. It then stretches the list leftward over its code textbox. The DropDownClosed or
' SelectionChangeCommitted handler restores those saved bounds. A committed choice reads the
' DataRow at the selected index, writes its CD into the textbox and its NM into the label, and
' moves focus on. Each subCbo…_FT_Set method binds a kind's two lists to one module-level
' DataTable.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

#Region "メーカーＴ選択イベント"

    Private Sub cbo08メーカー_T_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo08メーカー_T.SelectionChangeCommitted
        ' Takes the row by position: the list shows the table's rows in their order, so
        ' SelectedIndex picks the DataRow behind the chosen name.
        Dim wDR As DataRow = gdtbMaker.Rows(cbo08メーカー_T.SelectedIndex)

        With Me.cbo08メーカー_T
            ' Puts back the bounds saved when this list was opened, before the text is written.
            If .DroppedDown Then .SetBounds(Me.intSaveMakerLeft, .Top, Me.intSaveMakerSize, .Height)
            ' Repaints at once so the restored bounds show before focus moves away.
            .Refresh()
        End With

        ' The "####0" pattern drops leading zeros but keeps at least one digit, so a CD of 42
        ' shows as "42" and 0 as "0". CInt throws if CD is DBNull or not numeric.
        Me.txt08メーカーTo.Text = Format(CInt(wDR("CD")), "####0")

        Me.lbl08メーカーNmTo.Text = wDR("NM").ToString
        ' Moves focus forward in tab order to the control after the To textbox, counting only tab
        ' stops, looking inside containers and wrapping at the end.
        Me.SelectNextControl(Me.txt08メーカーTo, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

#End Region

#Region "仕入コンボ初期設定"
    ''' <summary>
    ''' 仕入コンボ初期設定(ﾃﾞｨｰﾗｰを読込)
    ''' </summary>
    Private Sub subCbo07仕入_FT_Set()

        ' From and To are bound to the same table. The To list has a BindingContext of its own, so
        ' each list keeps its own current position and choosing in one does not move the other.
        With Me.cbo07仕入_F
            .DataSource = ModSYOHN_H_Out_Main.gdtbSiire
            ' Only NM is shown in the list. The selection handlers read CD from the matching
            ' DataRow rather than from the combo's value.
            .DisplayMember = "NM"
        End With

        With Me.cbo07仕入_T
            .BindingContext = New BindingContext()
            .DataSource = ModSYOHN_H_Out_Main.gdtbSiire
            .DisplayMember = "NM"
        End With

    End Sub
#End Region

#Region "仕入Ｆ アクション"
    ''' <summary>
    ''' Widens the supplier From list while it is open, so longer names fit. The saved Left and
    ''' Width are what the close and select handlers put back.
    ''' </summary>
    Private Sub cbo07仕入_F_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_F.DropDown

        With Me.cbo07仕入_F
            ' intSaveSiireLeft and intSaveSiireSize are shared with the To list. They hold the
            ' bounds of whichever supplier list opened last, so each DropDown must be paired with
            ' its own close before the other list opens.
            intSaveSiireLeft = .Left
            intSaveSiireSize = .Width
            ' The right edge stays where it was and the left edge moves to the textbox. For
            ' example, with the combo at Left 200 and Width 30 and the textbox at Left 120, the
            ' new bounds are Left 120 and Width 200 − 120 + 30 = 110, so the right edge stays at
            ' 230.
            .SetBounds(Me.txt07仕入From.Left, .Top, intSaveSiireLeft - Me.txt07仕入From.Left + .Width, .Height)
            ' Shows up to 10 rows before the list scrolls.
            .MaxDropDownItems = 10
        End With

    End Sub

    ''' <summary>
    ''' Shrinks the list back to the bounds saved by the DropDown handler. This runs whether or not
    ''' an item was chosen.
    ''' </summary>
    Private Sub cbo07仕入_F_DropDownClose(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_F.DropDownClosed

        With Me.cbo07仕入_F
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With

        ' Focus leaves the combo for the control after the From textbox, even when the list was
        ' closed without a choice.
        Me.SelectNextControl(Me.txt07仕入From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

    Private Sub cbo07仕入_F_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_F.SelectionChangeCommitted

        Dim wDR As DataRow = gdtbSiire.Rows(cbo07仕入_F.SelectedIndex)

        ' Restoring here as well as on close does no harm while the list is open, because both use
        ' the same saved values. A change made with the list closed keeps the bounds as they are.
        With Me.cbo07仕入_F
            If .DroppedDown Then .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With

        ' A code of 123 shows as "123". The pattern only sets a minimum of one digit and never
        ' pads with zeros.
        Me.txt07仕入From.Text = Format(CLng(wDR("CD")), "#####0")

        Me.lbl07仕入NmFrom.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt07仕入From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "仕入Ｔ アクション"
    ''' <summary>
    ''' Same widening as the From list, but anchored to the To textbox. It overwrites the shared
    ''' supplier fields with this list's own Left and Width.
    ''' </summary>
    Private Sub cbo07仕入_T_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_T.DropDown

        With Me.cbo07仕入_T
            intSaveSiireLeft = .Left
            intSaveSiireSize = .Width
            .SetBounds(Me.txt07仕入To.Left, .Top, intSaveSiireLeft - Me.txt07仕入To.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    ''' <summary>
    ''' Restores the To list from the shared fields, which the To DropDown handler filled when this
    ''' list opened.
    ''' </summary>
    Private Sub cbo07仕入_T_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_T.DropDownClosed

        With Me.cbo07仕入_T
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt07仕入To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

    Private Sub cbo07仕入_T_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo07仕入_T.SelectionChangeCommitted

        ' Indexes gdtbSiire directly, so the list and the table must keep the same row order.
        Dim wDR As DataRow = gdtbSiire.Rows(cbo07仕入_T.SelectedIndex)

        With Me.cbo07仕入_T
            If .DroppedDown Then .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With

        ' The value goes through CInt here, whereas the From side uses CLng. Either way it is
        ' shown with the "#####0" pattern.
        Me.txt07仕入To.Text = Format(CInt(wDR("CD")), "#####0")

        Me.lbl07仕入NmTo.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt07仕入To, True, True, True, True)      'ﾌｫｰｶｽ移動

    End Sub
#End Region

#Region "分類コンボ初期設定"
    ''' <summary>
    ''' 分類コンボ初期設定
    ''' </summary>
    Private Sub subCbo05分類_FT_Set()

        ' Both lists are bound to gdtbBunri, each with its own binding position, as with the supplier
        ' lists.
        With Me.cbo05分類_F
            .DataSource = ModSYOHN_H_Out_Main.gdtbBunri
            .DisplayMember = "NM"
        End With

        With Me.cbo05分類_T
            .BindingContext = New BindingContext()
            .DataSource = ModSYOHN_H_Out_Main.gdtbBunri
            .DisplayMember = "NM"
        End With

    End Sub
#End Region

#Region "分類Ｆ アクション"
    ''' <summary>
    ''' Classification From list: same widen-on-open scheme, using the shared intSaveBunriLeft and
    ''' intSaveBunriSize.
    ''' </summary>
    Private Sub cbo05分類_F_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_F.DropDown

        With Me.cbo05分類_F
            intSaveBunriLeft = .Left
            intSaveBunriSize = .Width
            ' .Size.Width is the same value as .Width, so this keeps the right edge fixed just as
            ' in the supplier handlers.
            .SetBounds(Me.txt05分類From.Left, .Top, intSaveBunriLeft - Me.txt05分類From.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    ''' <summary>
    ''' Puts back the classification bounds saved on open, then passes focus on from the From
    ''' textbox.
    ''' </summary>
    Private Sub cbo05分類_F_DropDownClose(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_F.DropDownClosed

        With Me.cbo05分類_F
            .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt05分類From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

    Private Sub cbo05分類_F_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_F.SelectionChangeCommitted

        ' Row lookup by list position in gdtbBunri. An index of −1 has no matching row.
        Dim wDR As DataRow = gdtbBunri.Rows(cbo05分類_F.SelectedIndex)

        With Me.cbo05分類_F
            If .DroppedDown Then .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With

        ' Shown with "####0", so the code keeps no leading zeros.
        Me.txt05分類From.Text = Format(CLng(wDR("CD")), "####0")

        Me.lbl05分類NmFrom.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt05分類From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "分類Ｔ アクション"
    ''' <summary>
    ''' The To list saves its bounds into the same classification fields that the From list uses.
    ''' </summary>
    Private Sub cbo05分類_T_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_T.DropDown

        With Me.cbo05分類_T
            intSaveBunriLeft = .Left
            intSaveBunriSize = .Width
            .SetBounds(Me.txt05分類To.Left, .Top, intSaveBunriLeft - Me.txt05分類To.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    Private Sub cbo05分類_T_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_T.DropDownClosed

        With Me.cbo05分類_T
            .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt05分類To, True, True, True, True)      'ﾌｫｰｶｽ移動

    End Sub

    ''' <summary>
    ''' Mirrors the From handler but fills txt05分類To and lbl05分類NmTo.
    ''' </summary>
    Private Sub cbo05分類_T_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo05分類_T.SelectionChangeCommitted

        Dim wDR As DataRow = gdtbBunri.Rows(cbo05分類_T.SelectedIndex)

        With Me.cbo05分類_T
            If .DroppedDown Then .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With

        Me.txt05分類To.Text = Format(CInt(wDR("CD")), "####0")

        Me.lbl05分類NmTo.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt05分類To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "大分類コンボ初期設定"
    ''' <summary>
    ''' 大分類コンボ初期設定
    ''' </summary>
    Private Sub subCbo04大分類_FT_Set()

        ' Both lists are bound to gdtbDbnri, each with its own binding position.
        With Me.cbo04大分類_F
            .DataSource = ModSYOHN_H_Out_Main.gdtbDbnri
            .DisplayMember = "NM"
        End With

        With Me.cbo04大分類_T
            .BindingContext = New BindingContext()
            .DataSource = ModSYOHN_H_Out_Main.gdtbDbnri
            .DisplayMember = "NM"
        End With

    End Sub
#End Region

#Region "大分類Ｆ アクション"
    ''' <summary>
    ''' Major classification From list: same scheme, with intSaveDbnriLeft and intsaveDbnriSize as
    ''' the shared saved bounds.
    ''' </summary>
    Private Sub cbo04大分類_F_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_F.DropDown

        With Me.cbo04大分類_F
            intSaveDbnriLeft = .Left
            intsaveDbnriSize = .Width
            .SetBounds(Me.txt04大分類From.Left, .Top, intSaveDbnriLeft - Me.txt04大分類From.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    Private Sub cbo04大分類_F_DropDownClose(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_F.DropDownClosed

        With Me.cbo04大分類_F
            ' Visual Basic names are case-insensitive, so intsaveDbnriSize is the same field under
            ' any capitalisation.
            .SetBounds(intSaveDbnriLeft, .Top, intsaveDbnriSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt04大分類From, True, True, True, True)      'ﾌｫｰｶｽ移動

    End Sub

    Private Sub cbo04大分類_F_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_F.SelectionChangeCommitted

        ' Looks up the chosen row in gdtbDbnri by the same position the list shows.
        Dim wDR As DataRow = gdtbDbnri.Rows(cbo04大分類_F.SelectedIndex)

        With Me.cbo04大分類_F
            If .DroppedDown Then .SetBounds(intSaveDbnriLeft, .Top, intsaveDbnriSize, .Height)
            .Refresh()
        End With

        Me.txt04大分類From.Text = Format(CLng(wDR("CD")), "####0")

        Me.lbl04大分類NmFrom.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt04大分類From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "大分類Ｔ アクション"
    Private Sub cbo04大分類_T_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_T.DropDown

        With Me.cbo04大分類_T
            intSaveDbnriLeft = .Left
            intsaveDbnriSize = .Width
            ' Me.cbo04大分類_T is the object of the With block, so this sets the same control's
            ' bounds.
            Me.cbo04大分類_T.SetBounds(Me.txt04大分類To.Left, .Top, intSaveDbnriLeft - Me.txt04大分類To.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    Private Sub cbo04大分類_T_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_T.DropDownClosed

        With Me.cbo04大分類_T
            .SetBounds(intSaveDbnriLeft, .Top, intsaveDbnriSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt04大分類To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

    ''' <summary>
    ''' Writes the chosen major classification code and name into the To textbox and label.
    ''' </summary>
    Private Sub cbo04大分類_T_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo04大分類_T.SelectionChangeCommitted

        Dim wDR As DataRow = gdtbDbnri.Rows(cbo04大分類_T.SelectedIndex)

        With Me.cbo04大分類_T
            If .DroppedDown Then .SetBounds(intSaveDbnriLeft, .Top, intsaveDbnriSize, .Height)
            .Refresh()
        End With

        Me.txt04大分類To.Text = Format(CInt(wDR("CD")), "####0")

        Me.lbl04大分類NmTo.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt04大分類To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "店舗コンボ初期設定"
    ''' <summary>
    ''' 店舗コンボ初期設定
    ''' </summary>
    Private Sub subCbo03店舗_FT_Set()

        ' Both lists are bound to gdtbTenpo, each with its own binding position.
        With Me.cbo03店舗_F
            .DataSource = ModSYOHN_H_Out_Main.gdtbTenpo
            .DisplayMember = "NM"
        End With

        With Me.cbo03店舗_T
            .BindingContext = New BindingContext()
            .DataSource = ModSYOHN_H_Out_Main.gdtbTenpo
            .DisplayMember = "NM"
        End With

    End Sub
#End Region

#Region "店舗Ｆ アクション"
    ''' <summary>
    ''' Store From list: same scheme, with intSaveTenpoLeft and intSaveTenpoSize shared between the
    ''' two store lists.
    ''' </summary>
    Private Sub cbo03店舗_F_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_F.DropDown

        With Me.cbo03店舗_F
            intSaveTenpoLeft = .Left
            intSaveTenpoSize = .Width
            ' Store example: with the combo at Left 300 and Width 25 and the textbox at Left 240,
            ' the list becomes Left 240 and Width 85, ending at 325 as before.
            .SetBounds(Me.txt03店舗From.Left, .Top, intSaveTenpoLeft - Me.txt03店舗From.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    Private Sub cbo03店舗_F_DropDownClose(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_F.DropDownClosed

        With Me.cbo03店舗_F
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt03店舗From, True, True, True, True)      'ﾌｫｰｶｽ移動

    End Sub

    Private Sub cbo03店舗_F_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_F.SelectionChangeCommitted

        ' The row index comes straight from the list position in gdtbTenpo.
        Dim wDR As DataRow = gdtbTenpo.Rows(cbo03店舗_F.SelectedIndex)

        With Me.cbo03店舗_F
            If .DroppedDown Then .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With

        ' A store code of 7 shows as "7", with no leading zeros.
        Me.txt03店舗From.Text = Format(CLng(wDR("CD")), "####0")

        Me.lbl03店舗NmFrom.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt03店舗From, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub
#End Region

#Region "店舗Ｔ アクション"
    Private Sub cbo03店舗_T_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_T.DropDown

        With Me.cbo03店舗_T
            intSaveTenpoLeft = .Left
            intSaveTenpoSize = .Width
            ' The With block already refers to this control, so the explicit name changes nothing.
            Me.cbo03店舗_T.SetBounds(Me.txt03店舗To.Left, .Top, intSaveTenpoLeft - Me.txt03店舗To.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With

    End Sub

    Private Sub cbo03店舗_T_DropDownClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_T.DropDownClosed

        With Me.cbo03店舗_T
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With

        Me.SelectNextControl(Me.txt03店舗To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

    ''' <summary>
    ''' Writes the chosen store code and name into the To fields, then moves focus forward from
    ''' txt03店舗To.
    ''' </summary>
    Private Sub cbo03店舗_T_SelectionChangeCommited(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo03店舗_T.SelectionChangeCommitted

        Dim wDR As DataRow = gdtbTenpo.Rows(cbo03店舗_T.SelectedIndex)

        With Me.cbo03店舗_T
            If .DroppedDown Then .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With

        Me.txt03店舗To.Text = Format(CInt(wDR("CD")), "####0")

        Me.lbl03店舗NmTo.Text = wDR("NM").ToString
        Me.SelectNextControl(Me.txt03店舗To, True, True, True, True)      'ﾌｫｰｶｽ移動
    End Sub

#End Region

End Class
