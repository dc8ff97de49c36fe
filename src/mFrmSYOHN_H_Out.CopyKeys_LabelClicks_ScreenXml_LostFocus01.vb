' Handles keys, label clicks and focus loss for a screen of From/To range boxes, and loads that
' screen's layout definition from an XML file. subXml_画面定義_Read picks the file and deserializes it
' into mXml画面定義. subXml_to_項目Data then splits each comma-separated property into the shared tables
' gudt項目Data, gudtラジオボタン項目Data and gstr帳票ヘッダ項目Data, and sub画面項目セット処理 runs after that. The KeyDown
' handlers read mintCopyFlag from gudt項目Data, so they behave as configured only after the
' definition has been loaded. The date LostFocus handlers fill blank boxes with gintSTART_Date,
' report reversed ranges through CntFP, and share the flags mblnChk_Cancel and mblnERR_On with
' other event code.
Partial Public Class mFrmSYOHN_H_Out
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' When the field's copy flag is 1 and Enter or Tab is pressed, the From text is copied into
	''' the matching To box, so a single-value range needs only one entry. An empty From leaves the
	''' To box as it was. Every From KeyDown handler below follows this pattern and uses its own
	''' field constant.
	''' </summary>
	Private Sub txt21特売From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt21特売From.KeyDown
		' This must be the same constant used for this field in subXml_to_項目Data; otherwise the
		' handler reads the copy flag of a different row.
		Const CONTROL_INDEX As Integer = C_特売

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt21特売From.Text = vbNullString Then
					Exit Sub
				End If
				' The test is on the raw text, so only exactly "0" is skipped; "00" or " 0" is
				' still copied.
				If txt21特売From.Text = "0" Then
					Exit Sub
				End If
				txt21特売To.Text = txt21特売From.Text

			End If

		End With

	End Sub

	Private Sub txt22委託From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt22委託From.KeyDown
		Const CONTROL_INDEX As Integer = C_委託

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt22委託From.Text = vbNullString Then
					Exit Sub
				End If
				If txt22委託From.Text = "0" Then
					Exit Sub
				End If
				txt22委託To.Text = txt22委託From.Text

			End If

		End With

	End Sub

	Private Sub txt23移動先店舗From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt23移動先店舗From.KeyDown
		Const CONTROL_INDEX As Integer = C_移動先店舗

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt23移動先店舗From.Text = vbNullString Then
					Exit Sub
				End If
				If txt23移動先店舗From.Text = "0" Then
					Exit Sub
				End If
				txt23移動先店舗To.Text = txt23移動先店舗From.Text

			End If

		End With

	End Sub

	''' <summary>
	''' The copy rule is the same as in the other From handlers, keyed by C_年月.
	''' </summary>
	Private Sub txt24年月From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt24年月From.KeyDown
		Const CONTROL_INDEX As Integer = C_年月

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt24年月From.Text = vbNullString Then
					Exit Sub
				End If
				If txt24年月From.Text = "0" Then
					Exit Sub
				End If
				txt24年月To.Text = txt24年月From.Text

			End If

			If .mintToTxtFlag = 0 Then
				If (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				End If
			End If

		End With

	End Sub

	Private Sub txt24年月To_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt24年月To.KeyDown
		If (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
		End If

	End Sub

	''' <summary>
	''' The date text is copied exactly as typed, with no date check here.
	''' </summary>
	Private Sub txt25伝票日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt25伝票日付From.KeyDown
		Const CONTROL_INDEX As Integer = C_伝票日付

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt25伝票日付From.Text = vbNullString Then
					Exit Sub
				End If
				If txt25伝票日付From.Text = "0" Then
					Exit Sub
				End If
				txt25伝票日付To.Text = txt25伝票日付From.Text

			End If

		End With

	End Sub

	Private Sub txt26入荷日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt26入荷日付From.KeyDown
		Const CONTROL_INDEX As Integer = C_入荷日付

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt26入荷日付From.Text = vbNullString Then
					Exit Sub
				End If
				If txt26入荷日付From.Text = "0" Then
					Exit Sub
				End If
				txt26入荷日付To.Text = txt26入荷日付From.Text

			End If

		End With

	End Sub

	Private Sub txt27発注日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt27発注日付From.KeyDown
		Const CONTROL_INDEX As Integer = C_発注日付

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt27発注日付From.Text = vbNullString Then
					Exit Sub
				End If
				If txt27発注日付From.Text = "0" Then
					Exit Sub
				End If
				txt27発注日付To.Text = txt27発注日付From.Text

			End If

		End With

	End Sub

	''' <summary>
	''' The copy flag comes only from the definition file. If this field's definition string has a
	''' single element, the converter sets only mintFlag to 0, so mintCopyFlag keeps whatever value
	''' it held before.
	''' </summary>
	Private Sub txt28ダミー1From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt28ダミー1From.KeyDown
		Const CONTROL_INDEX As Integer = C_ダミー1

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt28ダミー1From.Text = vbNullString Then
					Exit Sub
				End If
				If txt28ダミー1From.Text = "0" Then
					Exit Sub
				End If
				txt28ダミー1To.Text = txt28ダミー1From.Text

			End If

		End With

	End Sub

	Private Sub txt29ダミー2From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt29ダミー2From.KeyDown
		Const CONTROL_INDEX As Integer = C_ダミー2

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt29ダミー2From.Text = vbNullString Then
					Exit Sub
				End If
				If txt29ダミー2From.Text = "0" Then
					Exit Sub
				End If
				txt29ダミー2To.Text = txt29ダミー2From.Text

			End If

		End With

	End Sub

	Private Sub txt30ダミー3From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt30ダミー3From.KeyDown
		Const CONTROL_INDEX As Integer = C_ダミー3

		With gudt項目Data(CONTROL_INDEX)

			If (.mintCopyFlag = 1) _
				And (e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Tab) Then
				If txt30ダミー3From.Text = vbNullString Then
					Exit Sub
				End If
				If txt30ダミー3From.Text = "0" Then
					Exit Sub
				End If
				txt30ダミー3To.Text = txt30ダミー3From.Text

			End If

		End With

	End Sub

	''' <summary>
	''' Focus is moved to the box first, so subHome_Key_Down runs with that box as the active
	''' control. The field number passed must be the one used for this field in gudt項目Data. The same rule
	''' holds for every label handler below.
	''' </summary>
	Private Sub lbl3店舗_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl03店舗.Click
		Me.ActiveControl = txt03店舗From : Call subHome_Key_Down(C_店舗)

	End Sub

	''' <summary>
	''' The To label focuses the To box but passes the same field number as the From label, so both
	''' halves of a range share one row in gudt項目Data.
	''' </summary>
	Private Sub lbl3店舗から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl03店舗から.Click
		Me.ActiveControl = txt03店舗To : Call subHome_Key_Down(C_店舗)

	End Sub

	Private Sub lbl4大分類_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl04大分類.Click
		Me.ActiveControl = txt04大分類From : Call subHome_Key_Down(C_大分類)

	End Sub

	Private Sub lbl4大分類から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl04大分類から.Click
		Me.ActiveControl = txt04大分類To : Call subHome_Key_Down(C_大分類)

	End Sub

	Private Sub lbl5分類_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl05分類.Click
		Me.ActiveControl = txt05分類From : Call subHome_Key_Down(C_分類)

	End Sub

	Private Sub lbl5分類から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl05分類から.Click
		Me.ActiveControl = txt05分類To : Call subHome_Key_Down(C_分類)

	End Sub

	Private Sub lbl6部門_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl06部門.Click
		Me.ActiveControl = txt06部門From : Call subHome_Key_Down(C_部門)

	End Sub

	Private Sub lbl6部門から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl06部門から.Click
		Me.ActiveControl = txt06部門To : Call subHome_Key_Down(C_部門)

	End Sub

	Private Sub lbl7仕入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl07仕入.Click
		Me.ActiveControl = txt07仕入From : Call subHome_Key_Down(C_仕入)

	End Sub

	Private Sub lbl7仕入から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl07仕入から.Click
		Me.ActiveControl = txt07仕入To : Call subHome_Key_Down(C_仕入)

	End Sub

	Private Sub lbl8メーカー_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl08メーカー.Click
		Me.ActiveControl = txt08メーカーFrom : Call subHome_Key_Down(C_メーカー)

	End Sub


	Private Sub lbl8メーカーから_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl08メーカーから.Click
		Me.ActiveControl = txt08メーカーTo : Call subHome_Key_Down(C_メーカー)

	End Sub


	Private Sub lbl9クラス_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl09クラス.Click
		Me.ActiveControl = txt09クラスFrom : Call subHome_Key_Down(C_クラス)

	End Sub

	Private Sub lbl9クラスから_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl09クラスから.Click
		Me.ActiveControl = txt09クラスTo : Call subHome_Key_Down(C_クラス)

	End Sub

	Private Sub lbl10商品_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10商品.Click
		Me.ActiveControl = txt10商品From : Call subHome_Key_Down(C_商品)

	End Sub

	Private Sub lbl10商品から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10商品から.Click
		Me.ActiveControl = txt10商品To : Call subHome_Key_Down(C_商品)

	End Sub

	Private Sub lbl11担当_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11担当.Click
		Me.ActiveControl = txt11担当From : Call subHome_Key_Down(C_担当)

	End Sub

	Private Sub lbl11担当から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11担当から.Click
		Me.ActiveControl = txt11担当To : Call subHome_Key_Down(C_担当)

	End Sub

	Private Sub lbl12顧客_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12顧客.Click
		Me.ActiveControl = txt12顧客From : Call subHome_Key_Down(C_顧客)

	End Sub

	Private Sub lbl12顧客から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12顧客から.Click
		Me.ActiveControl = txt12顧客To : Call subHome_Key_Down(C_顧客)

	End Sub

	Private Sub lbl15レジ番号_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl15レジ番号.Click
		Me.ActiveControl = txt15レジ番号From : Call subHome_Key_Down(C_レジ番号)

	End Sub

	Private Sub lbl15レジ番号から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl15レジ番号から.Click
		Me.ActiveControl = txt15レジ番号To : Call subHome_Key_Down(C_レジ番号)

	End Sub

	Private Sub lbl23移動先店舗_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl23移動先店舗.Click
		Me.ActiveControl = txt23移動先店舗From : Call subHome_Key_Down(C_移動先店舗)

	End Sub

	Private Sub lbl23移動先店舗から_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl23移動先店舗から.Click
		Me.ActiveControl = txt23移動先店舗To : Call subHome_Key_Down(C_移動先店舗)

	End Sub


	''' <summary>
	''' When gintSYS_TYPE is 1, the copy in the system directory is preferred and the application
	''' path is the fallback; otherwise only the application path is used. The chosen path is kept
	''' in mstrXml画面定義_File.
	''' </summary>
	Private Sub subXml_画面定義_Read()

		With gobjCommDB
			If .gintSYS_TYPE = 1 Then
				mstrXml画面定義_File = .mstrSYSTEM_DIR & mstr画面定義_File
				' Only existence is checked here; a file that exists but cannot be read or parsed
				' still fails later, inside the Try.
				If File.Exists(mstrXml画面定義_File) = False Then
					mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
				End If
			Else
				mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
			End If
		End With

		' The reader is opened inside the Try, so a missing file reaches the Catch too. The file is
		' decoded as Shift_JIS.
		Dim oreader As StreamReader = Nothing

		Try
			oreader = New StreamReader(mstrXml画面定義_File, Shift_JIS)

			' Malformed XML, or a root that does not map to XmlData, throws and goes to the Catch,
			' which closes the form.
			mXml画面定義 = CType(serializer.Deserialize(oreader), XmlData)
			' The reader is closed before the conversion steps run, so an exception in those steps
			' reaches the Catch with the reader already closed; StreamReader accepts a second
			' Close.
			oreader.Close()

			' Conversion runs first, so the field tables are filled before sub画面項目セット処理 is called;
			' an exception in either call also ends in the Catch.
			Call subXml_to_項目Data() 'フォルダーから画面定義情報を画面項目定義に変換

			Call sub画面項目セット処理()

		Catch ex As Exception
			With gobjCommDB
				' Message 90,90 is shown only if FncGET_MSG returns True; the form closes in
				' either case.
				If .FncGET_MSG(90, 90) = True Then
					MsgBox(.mstrMsg_1)
				End If
			End With
			If oreader IsNot Nothing Then oreader.Close()
			Me.Close()
		End Try

	End Sub

	''' <summary>
	''' Each definition property is a comma-separated string. The field converters never read
	''' element 0, so a field's data starts at index 1; for example "x,店舗,1,…" puts 店舗 into
	''' mstrName.
	''' </summary>
	Private Sub subXml_to_項目Data()
		' The title row's mintHome is set to 14 before conversion. sub各項目定義変換処理 replaces it with
		' element 8 whenever the title string has more than one element.
		gudt項目Data(C_タイトル).mintHome = 14   'Home,End,PageUp,PageDown 用

		Dim strDataArray() As String
		' An empty property splits into a one-element array, and the converter treats that as a
		' disabled field by setting mintFlag to 0.
		strDataArray = Split(mXml画面定義.Xmlタイトル, ",")
		Call sub各項目定義変換処理(strDataArray, C_タイトル)

		strDataArray = Split(mXml画面定義.Xml日付, ",")
		Call sub各項目定義変換処理(strDataArray, C_日付)

		strDataArray = Split(mXml画面定義.Xml時間, ",")
		Call sub各項目定義変換処理(strDataArray, C_時間)

		strDataArray = Split(mXml画面定義.Xml店舗, ",")
		Call sub各項目定義変換処理(strDataArray, C_店舗)

		strDataArray = Split(mXml画面定義.Xml大分類, ",")
		Call sub各項目定義変換処理(strDataArray, C_大分類)

		strDataArray = Split(mXml画面定義.Xml分類, ",")
		Call sub各項目定義変換処理(strDataArray, C_分類)

		strDataArray = Split(mXml画面定義.Xml部門, ",")
		Call sub各項目定義変換処理(strDataArray, C_部門)

		strDataArray = Split(mXml画面定義.Xml仕入, ",")
		Call sub各項目定義変換処理(strDataArray, C_仕入)

		strDataArray = Split(mXml画面定義.Xmlメーカー, ",")
		Call sub各項目定義変換処理(strDataArray, C_メーカー)

		strDataArray = Split(mXml画面定義.Xmlクラス, ",")
		Call sub各項目定義変換処理(strDataArray, C_クラス)

		strDataArray = Split(mXml画面定義.Xml商品, ",")
		Call sub各項目定義変換処理(strDataArray, C_商品)

		strDataArray = Split(mXml画面定義.Xml担当, ",")
		Call sub各項目定義変換処理(strDataArray, C_担当)

		strDataArray = Split(mXml画面定義.Xml顧客, ",")
		Call sub各項目定義変換処理(strDataArray, C_顧客)

		strDataArray = Split(mXml画面定義.Xml客層, ",")
		Call sub各項目定義変換処理(strDataArray, C_客層)

		strDataArray = Split(mXml画面定義.Xml酒級, ",")
		Call sub各項目定義変換処理(strDataArray, C_酒級)

		strDataArray = Split(mXml画面定義.Xmlレジ番号, ",")
		Call sub各項目定義変換処理(strDataArray, C_レジ番号)

		strDataArray = Split(mXml画面定義.Xml棚番号, ",")
		Call sub各項目定義変換処理(strDataArray, C_棚番号)

		strDataArray = Split(mXml画面定義.Xml端末番号, ",")
		Call sub各項目定義変換処理(strDataArray, C_端末番号)

		strDataArray = Split(mXml画面定義.Xml区分, ",")
		Call sub各項目定義変換処理(strDataArray, C_区分)

		strDataArray = Split(mXml画面定義.Xml振替区分, ",")
		Call sub各項目定義変換処理(strDataArray, C_振替区分)

		strDataArray = Split(mXml画面定義.Xml伝票番号, ",")
		Call sub各項目定義変換処理(strDataArray, C_伝票番号)

		strDataArray = Split(mXml画面定義.Xml特売, ",")
		Call sub各項目定義変換処理(strDataArray, C_特売)

		strDataArray = Split(mXml画面定義.Xml委託, ",")
		Call sub各項目定義変換処理(strDataArray, C_委託)

		strDataArray = Split(mXml画面定義.Xml移動先店舗, ",")
		Call sub各項目定義変換処理(strDataArray, C_移動先店舗)

		strDataArray = Split(mXml画面定義.Xml年月, ",")
		Call sub各項目定義変換処理(strDataArray, C_年月)

		strDataArray = Split(mXml画面定義.Xml伝票日付, ",")
		Call sub各項目定義変換処理(strDataArray, C_伝票日付)

		strDataArray = Split(mXml画面定義.Xml入荷日付, ",")
		Call sub各項目定義変換処理(strDataArray, C_入荷日付)

		strDataArray = Split(mXml画面定義.Xml発注日付, ",")
		Call sub各項目定義変換処理(strDataArray, C_発注日付)

		strDataArray = Split(mXml画面定義.Xmlダミー1, ",")
		Call sub各項目定義変換処理(strDataArray, C_ダミー1)

		strDataArray = Split(mXml画面定義.Xmlダミー2, ",")
		Call sub各項目定義変換処理(strDataArray, C_ダミー2)

		strDataArray = Split(mXml画面定義.Xmlダミー3, ",")
		Call sub各項目定義変換処理(strDataArray, C_ダミー3)

		Dim strData() As String
		' The header list is kept whole, element 0 included, unlike the field and radio-button
		' definitions.
		strData = Split(mXml画面定義.Xml帳票ヘッダー, ",")
		Call sub帳票ヘッダー項目定義変換処理(strData)

		Dim strDataArray2() As String
		strDataArray2 = Split(mXml画面定義.Xmlラジオボタン1, ",")
		Call subラジオボタン定義変換処理(strDataArray2, C_ラジオボタン1)

		strDataArray2 = Split(mXml画面定義.Xmlラジオボタン2, ",")
		Call subラジオボタン定義変換処理(strDataArray2, C_ラジオボタン2)

	End Sub

	''' <summary>
	''' The array is rebuilt one element at a time with ReDim Preserve, so its upper bound ends at
	''' strData.Length - 1. For "A,B,C" it holds three entries, and any entries left from an
	''' earlier, longer load are dropped by the first ReDim.
	''' </summary>
	Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String)
		Dim intI As Integer
		For intI = 0 To strData.Length - 1
			ReDim Preserve gstr帳票ヘッダ項目Data(intI)
			gstr帳票ヘッダ項目Data(intI) = strData(intI)
		Next
	End Sub

	''' <summary>
	''' With more than one element, the list must have at least 19 (indexes 0–18). Indexes 3–14 hold
	''' four groups of flag, sum name and button name, and 15–18 hold location and size. A shorter
	''' list raises an index error, and a non-numeric flag raises a cast error; both reach the Catch
	''' in subXml_画面定義_Read.
	''' </summary>
	Private Sub subラジオボタン定義変換処理(ByVal strData() As String, ByVal intI As Integer)
		With gudtラジオボタン項目Data(intI)
			If strData.Length > 1 Then
				.mintFlag = CInt(strData(1))
				.mstrGbxNm = strData(2)
				.mintRbnFlag1 = CInt(strData(3))
				.mstrSumNm1 = strData(4)
				.mstrRbnNm1 = strData(5)
				.mintRbnFlag2 = CInt(strData(6))
				.mstrSumNm2 = strData(7)
				.mstrRbnNm2 = strData(8)
				.mintRbnFlag3 = CInt(strData(9))
				.mstrSumNm3 = strData(10)
				.mstrRbnNm3 = strData(11)
				.mintRbnFlag4 = CInt(strData(12))
				.mstrSumNm4 = strData(13)
				.mstrRbnNm4 = strData(14)
				.mintLocationX = CInt(strData(15))
				.mintLocationY = CInt(strData(16))
				.mintSizeWidth = CInt(strData(17))
				.mintSizeHeight = CInt(strData(18))
			Else
				.mintFlag = 0
			End If
		End With

	End Sub

	''' <summary>
	''' With more than one element, the list must have at least 19 elements. Every numeric position
	''' must parse with CInt or CLng, or the exception reaches the Catch in subXml_画面定義_Read and
	''' closes the form.
	''' </summary>
	Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

		With gudt項目Data(intI)
			If strData.Length > 1 Then
				.mstrName = strData(1)
				.mintFlag = CInt(strData(2))
				.mintKey = CInt(strData(3))
				.mintPosX = CInt(strData(4))
				.mintPosY = CInt(strData(5))
				.mintIndex = CInt(strData(6))
				.mintTabStop = CInt(strData(7))
				.mintHome = CInt(strData(8))
				.mintOrder = CInt(strData(9))
				.mintNoteFlag = CInt(strData(10))
				.mstrNoteContents = strData(11)
				.mintToTxtFlag = CInt(strData(12))
				' The initial From and To values are parsed with CLng, so they may exceed the
				' Integer range that the other numeric fields use.
				.mlngInitFrom = CLng(strData(13))
				.mlngInitTo = CLng(strData(14))
				.mintNnsMaxByte = CInt(strData(15))
				.mintCopyFlag = CInt(strData(16))
				.mstrMemo1 = strData(17)
				.mstrMemo2 = strData(18)
			Else
				.mintFlag = 0
			End If
		End With


	End Sub

	Private Sub txt1日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt01日付From.LostFocus
		mblnERR_On = False

		' The control held by Me.ActiveControl is recorded when this box loses focus, before any
		' Focus call below changes it.
		mconCONTROL = Me.ActiveControl

		' The checks are skipped when a cancel was signalled through mblnChk_Cancel, or when the
		' box already reports an input error through NnsErrValue.
		If mblnChk_Cancel = True Or txt01日付From.NnsErrValue = True Then
			'キャンセルボタンが押された
		Else
			If txt01日付From.Text = vbNullString Then
				' A blank box gets gintSTART_Date formatted with the mask "0000/00/00"; for
				' example, 12345678 becomes "1234/56/78".
				txt01日付From.Text = Format(gintSTART_Date, "0000/00/00")
				' Focus is pulled back to the box, and mblnERR_On records that leaving it was
				' refused.
				txt01日付From.Focus()
				mblnERR_On = True

			End If
		End If

		' The cancel flag is cleared on every exit, so one cancel suppresses only one check.
		mblnChk_Cancel = False

	End Sub

	Private Sub txt1日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt01日付To.LostFocus
		mblnERR_On = False

		mconCONTROL = Me.ActiveControl

		If mblnChk_Cancel = True Or txt01日付To.NnsErrValue = True Then
			'キャンセルボタンが押された
		Else
			If txt01日付To.Text = vbNullString Then
				txt01日付To.Text = Format(gintSTART_Date, "0000/00/00")
				txt01日付To.Focus()
				mblnERR_On = True

			End If

			' This is a string comparison, so it gives the right order only when both boxes hold
			' the same zero-padded format. It runs after a blank To has been filled, so the filled
			' value is the one compared. From is not defaulted here, so an empty From compares as
			' smaller than any To.
			If txt01日付From.Text > txt01日付To.Text Then
				With gobjCommDB
					If .FncGET_MSG(e_MEG.EXTREMITY, e_MEG.EXTREMITY) = True Then
						' The message text is replaced only when FncGET_MSG succeeds; otherwise
						' the previous text is left, and the panel is refreshed with it.
						CntFP.mcntFPstrMsg = .mstrMsg_1
					End If
					Call CntFP.cntsubFP_Disp(e_FNC.MASTER)
					txt01日付To.Focus()
					mblnERR_On = True
				End With
			Else
				' Clearing the message when the range is in order removes a reversed-range warning
				' shown on an earlier pass.
				CntFP.mcntFPstrMsg = ""
				Call CntFP.cntsubFP_Disp(e_FNC.MASTER)

			End If
		End If

		mblnChk_Cancel = False

	End Sub

End Class
