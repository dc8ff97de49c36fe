' Binds the department master to a pair of From/To combo boxes and loads the shared master-name
' tables the form uses. While its list is open, each combo widens leftward over its code text box,
' and it returns to its saved bounds on close or commit, using two form fields that both combos
' share. Committing a choice copies the row's CD and NM into the matching text box and label, then
' moves focus on. The subGet…NM loaders fill global DataTables once, building the schema on first
' call and having the matching global object fill it for the configured company.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

#Region "ローカル定数宣言"

#End Region
#Region "ローカル変数"
#End Region
#Region "コンボボックス 部門"
    ''' <summary>
    ''' Both combos show NM from the same gdtbBumon, so subGetBumonNM must have loaded it first. The
    ''' To combo gets its own BindingContext so its current position is tracked apart from the From
    ''' combo; with the form's shared context, a pick in one combo would move the other.
    ''' </summary>
    Private Sub subCbo06部門_FT_Set()
        With Me.cbo06部門_F
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
        With Me.cbo06部門_T
            .BindingContext = New BindingContext()
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
    End Sub

    ''' <summary>
    ''' Saves the combo's bounds, then stretches it left to start at the From text box while keeping
    ''' its right edge: width = (saved left - text left) + saved width. With the text box at 100 and
    ''' the combo at left 180, width 20, the combo becomes left 100, width 100, still ending at 200.
    ''' </summary>
    Private Sub cbo06部門_F_DropDown(sender As Object, e As EventArgs) Handles cbo06部門_F.DropDown
        With Me.cbo06部門_F
            Me.intSaveBumonLeft = .Left
            Me.intSaveBumonSize = .Width
            .SetBounds(Me.txt06部門From.Left, .Top, _
                (Me.intSaveBumonLeft - Me.txt06部門From.Left) + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub
    ''' <summary>
    ''' Restores the bounds saved on DropDown; intSaveBumonLeft and intSaveBumonSize are shared with
    ''' the To combo, so they hold whichever combo dropped down last. Focus then moves to the next
    ''' tab stop after txt06部門From, wrapping at the end.
    ''' </summary>
    Private Sub cbo06部門_F_DropDownClose(sender As Object, e As EventArgs) Handles cbo06部門_F.DropDownClosed
        With Me.cbo06部門_F
            .SetBounds(Me.intSaveBumonLeft, .Top, _
                       Me.intSaveBumonSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt06部門From, True, True, True, True)
    End Sub
    Private Sub cbo06部門_F_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo06部門_F.SelectionChangeCommitted
#Region "ローカル変数"
        Dim wkDataRow As DataRow
#End Region
        ' SelectedIndex is used directly as a row index into gdtbBumon, which relies on the combo
        ' listing the table's rows in their stored order.
        wkDataRow = gdtbBumon.Rows(Me.cbo06部門_F.SelectedIndex)
        With Me.cbo06部門_F
            ' While the list is open, bounds are restored here as well as on close, so the combo is
            ' back at its own size before focus moves. Applying the same saved values twice gives the
            ' same bounds.
            If .DroppedDown Then .SetBounds(Me.intSaveBumonLeft, .Top, _
                       Me.intSaveBumonSize, .Height)
            .Refresh()
        End With
        ' The "####0" format prints the code with no leading zeros and at least one digit, so 7
        ' shows as "7" and 0 as "0".
        Me.txt06部門From.Text = Format(CLng(wkDataRow("CD")), "####0")
        Me.lbl06部門NmFrom.Text = wkDataRow("NM").ToString
        Me.SelectNextControl(Me.txt06部門From, True, True, True, True)

    End Sub
    ''' <summary>
    ''' Same widening as the From combo, measured from txt06部門To, and it overwrites the saved bounds
    ''' fields that both combos share.
    ''' </summary>
    Private Sub cbo06部門_T_DropDown(sender As Object, e As EventArgs) Handles cbo06部門_T.DropDown
        With Me.cbo06部門_T
            Me.intSaveBumonLeft = .Left
            Me.intSaveBumonSize = .Width
            .SetBounds(Me.txt06部門To.Left, .Top, _
                (Me.intSaveBumonLeft - Me.txt06部門To.Left) + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub
    Private Sub cbo06部門_T_DropDownClosed(sender As Object, e As EventArgs) Handles cbo06部門_T.DropDownClosed
        With Me.cbo06部門_T
            .SetBounds(Me.intSaveBumonLeft, .Top, _
                       Me.intSaveBumonSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt06部門To, True, True, True, True)
    End Sub
    ''' <summary>
    ''' Mirrors the From handler for the To side, filling txt06部門To and lbl06部門NmTo from the chosen
    ''' row.
    ''' </summary>
    Private Sub cbo06部門_T_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo06部門_T.SelectionChangeCommitted
#Region "ローカル変数"
        Dim wkDataRow As DataRow
#End Region
        wkDataRow = gdtbBumon.Rows(Me.cbo06部門_T.SelectedIndex)
        With Me.cbo06部門_T
            If .DroppedDown Then .SetBounds(Me.intSaveBumonLeft, .Top, _
                       Me.intSaveBumonSize, .Height)
            .Refresh()
        End With
        Me.txt06部門To.Text = Format(CInt(wkDataRow("CD")), "####0")
        Me.lbl06部門NmTo.Text = wkDataRow("NM").ToString
        Me.SelectNextControl(Me.txt06部門To, True, True, True, True)

    End Sub

#End Region
#Region "DataTable取得"
    ''' <summary>
    ''' Fills the shared gdtbTenpo on first use. An empty column list means not yet loaded, so the
    ''' CD and NM schema is built, the company code is set on gobjTenpo, and
    ''' fncSQL_DataTable_Index_Get fills the table. Once the columns exist, later calls do nothing,
    ''' even if the fill added no rows.
    ''' </summary>
    Public Sub subGetTenpoNM()
        Dim wkDataColum(0) As DataColumn

        With gdtbTenpo
            If gdtbTenpo.Columns.Count = 0 Then
                wkDataColum(0) = gdtbTenpo.Columns.Add("CD", GetType(Integer))
                ' With CD as primary key, the table can be searched by code with Rows.Find, and a
                ' second row with the same CD cannot be added.
                gdtbTenpo.PrimaryKey = wkDataColum
                gdtbTenpo.Columns.Add("NM", GetType(String))
                With gobjTenpo
                    .mintKAISYA = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbTenpo)
                End With
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same load-once pattern as subGetTenpoNM, for gdtbDbnri; the loaders below differ only in
    ''' table, filler object and key columns.
    ''' </summary>
    Private Sub subGetDbnriNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbDbnri
            If gdtbDbnri.Columns.Count = 0 Then
                wkDataColum(0) = gdtbDbnri.Columns.Add("CD", GetType(Integer))
                gdtbDbnri.PrimaryKey = wkDataColum
                gdtbDbnri.Columns.Add("NM", GetType(String))
                With gobjDbnri
                    .mintKAISYA = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbDbnri)
                End With
            End If
        End With
    End Sub
    Private Sub subGetBunriNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbBunri
            If gdtbBunri.Columns.Count = 0 Then
                wkDataColum(0) = gdtbBunri.Columns.Add("CD", GetType(Integer))
                gdtbBunri.PrimaryKey = wkDataColum
                gdtbBunri.Columns.Add("NM", GetType(String))
                With gobjBunri
                    .mintKAISYA = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbBunri)
                End With
            End If
        End With
    End Sub
    Private Sub subGetBumonNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbBumon
            If gdtbBumon.Columns.Count = 0 Then
                wkDataColum(0) = gdtbBumon.Columns.Add("CD", GetType(Integer))
                gdtbBumon.PrimaryKey = wkDataColum
                gdtbBumon.Columns.Add("NM", GetType(String))
                With gobjBumon
                    .mintKaisya = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbBumon)
                End With
            End If
        End With
    End Sub
    Private Sub subGetSiireNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbSiire
            If gdtbSiire.Columns.Count = 0 Then
                wkDataColum(0) = gdtbSiire.Columns.Add("CD", GetType(Integer))
                gdtbSiire.PrimaryKey = wkDataColum
                gdtbSiire.Columns.Add("NM", GetType(String))
                With gobjSiire
                    .mintKAISYA = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbSiire)
                End With
            End If
        End With
    End Sub
    Private Sub subGetMakerNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbMaker
            If gdtbMaker.Columns.Count = 0 Then
                wkDataColum(0) = gdtbMaker.Columns.Add("CD", GetType(Integer))
                gdtbMaker.PrimaryKey = wkDataColum
                gdtbMaker.Columns.Add("NM", GetType(String))
                With gobjMaker
                    .mintKaisya = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbMaker)
                End With
            End If
        End With
    End Sub
    Private Sub subGetClassNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbClass
            If gdtbClass.Columns.Count = 0 Then
                wkDataColum(0) = gdtbClass.Columns.Add("CD", GetType(Integer))
                gdtbClass.PrimaryKey = wkDataColum
                gdtbClass.Columns.Add("NM", GetType(String))
                With gobjClass
                    .mintKaisya = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbClass)
                End With
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, but CD is typed Long here rather than Integer.
    ''' </summary>
    Private Sub subGetTantoNM()
        Dim wkDataColum(0) As DataColumn
        With gdtbTanto
            If gdtbTanto.Columns.Count = 0 Then
                wkDataColum(0) = gdtbTanto.Columns.Add("CD", GetType(Long))
                gdtbTanto.PrimaryKey = wkDataColum
                gdtbTanto.Columns.Add("NM", GetType(String))
                With gobjTanto
                    .mintKAISYA = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbTanto)
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Keyed on the TENPO and CD pair, so the same CD may appear under several TENPO values, but
    ''' each pair must be unique.
    ''' </summary>
    Private Sub subGetRegmfNM()
        Dim wkDataColum(1) As DataColumn
        With gdtbRegmf
            If gdtbRegmf.Columns.Count = 0 Then
                wkDataColum(0) = gdtbRegmf.Columns.Add("TENPO", GetType(Integer))
                wkDataColum(1) = gdtbRegmf.Columns.Add("CD", GetType(Integer))
                gdtbRegmf.PrimaryKey = wkDataColum
                gdtbRegmf.Columns.Add("NM", GetType(String))
                With gobjRegmf
                    .mintKaisya = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbRegmf)
                End With
            End If
        End With
    End Sub
    ''' <summary>
    ''' Composite key of MAIN (Integer) and SUB (Long); each MAIN and SUB pair must be unique.
    ''' </summary>
    Private Sub subGetSnameNM()
        Dim wkDataColum(1) As DataColumn
        With gdtbSname
            If gdtbSname.Columns.Count = 0 Then
                wkDataColum(0) = gdtbSname.Columns.Add("MAIN", GetType(Integer))
                wkDataColum(1) = gdtbSname.Columns.Add("SUB", GetType(Long))
                gdtbSname.PrimaryKey = wkDataColum
                gdtbSname.Columns.Add("NM", GetType(String))
                With gobjSname
                    .mintKaisya = gintIni会社
                    Call .fncSQL_DataTable_Index_Get(gdtbSname)
                End With
            End If
        End With
    End Sub
#End Region

#Region "次工程データParameterXML格納用（常に定義）"
    ''' <summary>
    ''' Each field holds one comma-separated entry of the screen definition (INI\SYOHN_H_Out.xml).
    ''' </summary>
    Structure XmlData
        ''' <summary>
        ''' XmlData is a Structure, so assigning it copies every field; editing a copy's field
        ''' leaves the original unchanged.
        ''' </summary>
        Public Xml名称 As String
        Public Xmlタイトル As String
        Public Xml日付 As String
        Public Xml時間 As String
        Public Xml店舗 As String
        Public Xml大分類 As String
        Public Xml分類 As String
        Public Xml部門 As String
        Public Xml仕入 As String
        Public Xmlメーカー As String
        Public Xmlクラス As String
        Public Xml商品 As String
        Public Xml担当 As String
        Public Xml顧客 As String
        Public Xml客層 As String
        Public Xml酒級 As String
        Public Xmlレジ番号 As String
        Public Xml棚番号 As String
        Public Xml端末番号 As String
        Public Xml区分 As String
        Public Xml振替区分 As String
        Public Xml伝票番号 As String
        Public Xml特売 As String
        Public Xml委託 As String
        Public Xml移動先店舗 As String
        Public Xml年月 As String
        Public Xml伝票日付 As String
        Public Xml入荷日付 As String
        Public Xml発注日付 As String
        Public Xmlダミー1 As String
        Public Xmlダミー2 As String
        Public Xmlダミー3 As String
        Public Xml帳票ヘッダー As String
        Public Xmlラジオボタン1 As String
        Public Xmlラジオボタン2 As String
    End Structure

#End Region
End Class
