<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    'モニター連続検索処理用に変更 

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents dgvBody As System.Windows.Forms.DataGridView
    Friend WithEvents lbl12顧客Note As System.Windows.Forms.Label
    Friend WithEvents lbl24年月Note As System.Windows.Forms.Label
    Friend WithEvents lbl13客層Note As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl18区分Note As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl21特売Note As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分Note As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級Note As System.Windows.Forms.Label
    Friend WithEvents lbl11担当Note As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗Note As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl22委託Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl24年月NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2Note As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1Note As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3Note As System.Windows.Forms.Label
    Friend WithEvents gbxMain2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl07仕入Note As System.Windows.Forms.Label
    Friend WithEvents lbl10商品Note As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNote As System.Windows.Forms.Label
    Friend WithEvents lbl02時間Note As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類Note As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類Note As System.Windows.Forms.Label
    Friend WithEvents lbl01日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNote As System.Windows.Forms.Label
    Friend WithEvents lbl06部門Note As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2 As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗Note As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1 As System.Windows.Forms.Label
    Friend WithEvents lbl06部門 As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗から As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗 As System.Windows.Forms.Label
    Friend WithEvents lbl06部門から As System.Windows.Forms.Label
    Friend WithEvents lbl06部門NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl06部門NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカー As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーから As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNmTo As System.Windows.Forms.Label
    Friend WithEvents lbl09クラス As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスから As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNmTo As System.Windows.Forms.Label
    Friend WithEvents lbl01日付 As System.Windows.Forms.Label
    Friend WithEvents lbl01日付から As System.Windows.Forms.Label
    Friend WithEvents lbl01日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl01日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類 As System.Windows.Forms.Label
    Friend WithEvents lbl05分類から As System.Windows.Forms.Label
    Friend WithEvents lbl05分類NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類 As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類から As System.Windows.Forms.Label
    Friend WithEvents lbl02時間 As System.Windows.Forms.Label
    Friend WithEvents lbl02時間から As System.Windows.Forms.Label
    Friend WithEvents lbl02時間NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl02時間NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl10商品 As System.Windows.Forms.Label
    Friend WithEvents lbl10商品から As System.Windows.Forms.Label
    Friend WithEvents lbl10商品NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl10商品NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入 As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入から As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3 As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付 As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付 As System.Windows.Forms.Label
    Friend WithEvents lbl24年月 As System.Windows.Forms.Label
    Friend WithEvents lbl22委託 As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl21特売 As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号 As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl13客層 As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付から As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客 As System.Windows.Forms.Label
    Friend WithEvents lbl11担当 As System.Windows.Forms.Label
    Friend WithEvents lbl22委託NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl18区分NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl13客層NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl11担当NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3から As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2から As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1から As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付から As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付から As System.Windows.Forms.Label
    Friend WithEvents lbl22委託から As System.Windows.Forms.Label
    Friend WithEvents lbl24年月から As System.Windows.Forms.Label
    Friend WithEvents lbl18区分から As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号から As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号から As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号から As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級から As System.Windows.Forms.Label
    Friend WithEvents lbl13客層から As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客から As System.Windows.Forms.Label
    Friend WithEvents lbl11担当から As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号 As System.Windows.Forms.Label
    Friend WithEvents lbl24年月NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl22委託NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl18区分 As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級 As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl18区分NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号 As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl13客層NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付 As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号から As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分から As System.Windows.Forms.Label
    Friend WithEvents lbl21特売NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl21特売から As System.Windows.Forms.Label
    Friend WithEvents lbl21特売NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗 As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗から As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号 As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分 As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl11担当NmTo As System.Windows.Forms.Label
    Friend WithEvents cbo03店舗_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo03店舗_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo06部門_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo06部門_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo08メーカー_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo08メーカー_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo09クラス_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo09クラス_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo04大分類_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo04大分類_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo05分類_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo05分類_T As System.Windows.Forms.ComboBox
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents cbo07仕入_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo07仕入_T As System.Windows.Forms.ComboBox
    Friend WithEvents gbxMain1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_1 As System.Windows.Forms.RadioButton

    Public mintInMode As Integer    '0:親画面   1:サブ画面
    Public mintInKaisya As Integer
    Public mintInMaster As Integer
    Public mintInTenpo As Integer

    Public mlngOutCD As Long
    Public mstrOutNM As String
    Public mblnOutFlag As Boolean

    Private mstrXml画面定義_File As String

    Private mblnChk_Cancel As Boolean
    Private mblnERR_On As Boolean
    Private mblnFButton_On As Boolean   '### 20060919

    Private mstrSQL As String
    Private mstrSQL_Main As String
    Private mstrSQL_Where As String
    Private mstrSQL_Order As String

    Private mstrCd As String
    Private mstrNm As String


    Private mTxtBox As NnsTextBox.NnsTextBox
    Private mblOutFlag As Boolean
    Private mintSearchMode As Integer
    Private mstrSearch1 As String
    Private mstrSearch2 As String
    Private mblnDataGridSet As Boolean


    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F印刷 As Integer = 5
    Private Const F即印刷 As Integer = 6
    Private Const FＰＤＦ As Integer = 7
    Private Const FＣＳＶ As Integer = 8
    Private Const F検索 As Integer = 11
    Private Const F選択 As Integer = 12
    Private Const F担当 As Integer = 13
    Private Const F設定 As Integer = 17

    Private Const C_タイトル As Integer = 0
    Private Const C_日付 As Integer = 1
    Private Const C_時間 As Integer = 2
    Private Const C_店舗 As Integer = 3
    Private Const C_大分類 As Integer = 4
    Private Const C_分類 As Integer = 5
    Private Const C_部門 As Integer = 6
    Private Const C_仕入 As Integer = 7
    Private Const C_メーカー As Integer = 8
    Private Const C_クラス As Integer = 9
    Private Const C_商品 As Integer = 10
    Private Const C_担当 As Integer = 11
    Private Const C_顧客 As Integer = 12
    Private Const C_客層 As Integer = 13
    Private Const C_酒級 As Integer = 14
    Private Const C_レジ番号 As Integer = 15
    Private Const C_棚番号 As Integer = 16
    Private Const C_端末番号 As Integer = 17
    Private Const C_区分 As Integer = 18
    Private Const C_振替区分 As Integer = 19
    Private Const C_伝票番号 As Integer = 20
    Private Const C_特売 As Integer = 21
    Private Const C_委託 As Integer = 22
    Private Const C_移動先店舗 As Integer = 23
    Private Const C_年月 As Integer = 24
    Private Const C_伝票日付 As Integer = 25
    Private Const C_入荷日付 As Integer = 26
    Private Const C_発注日付 As Integer = 27

    Private Const C_ダミー1 As Integer = 28
    Private Const C_ダミー2 As Integer = 29
    Private Const C_ダミー3 As Integer = 30

    Private Const C_ラジオボタン1 As Integer = 1
    Private Const C_ラジオボタン2 As Integer = 2
    Private Const C_有効 As Integer = 1
    Private Const C_無効 As Integer = 0

    Private Const C_基本 As Integer = 0
    Private Const C_バラ As Integer = 1

    Private Const C_仕入_T As Integer = 36
    Private Const C_売上_T As Integer = 34
    Private Const C_移動_T As Integer = 38
    Private Const C_発注_T As Integer = 33
    Private Const C_棚卸_T As Integer = 39

    Private intTag As Integer
    Private intSaveClassLeft As Integer
    Private intSaveClassSize As Integer
    Private intSaveMakerLeft As Integer
    Private intSaveMakerSize As Integer
    Private intSaveSiireLeft As Integer
    Private intSaveSiireSize As Integer
    Private intSaveBunriLeft As Integer
    Private intSaveBunriSize As Integer
    Private intSaveDbnriLeft As Integer
    Private intsaveDbnriSize As Integer
    Private intSaveTenpoLeft As Integer
    Private intSaveTenpoSize As Integer

    Private Const C_Left_FrTx As Integer = 121
    Private Const C_Left_FrCm As Integer = 223
    Private Const C_Left_FrNm As Integer = 244
    Private Const C_Left_Kara As Integer = 426
    Private Const C_Left_ToTx As Integer = 448
    Private Const C_Left_ToCm As Integer = 549
    Private Const C_Left_ToNm As Integer = 570

    Private Const C_Top_Note As Integer = 22

    Private intStartLine As Integer
    Private intEndLine As Integer

    Private intSaveBumonLeft As Integer
    Private intSaveBumonSize As Integer

End Class
